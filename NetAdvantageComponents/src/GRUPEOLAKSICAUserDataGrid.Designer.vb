Partial Public Class GRUPEOLAKSICAUserDataGrid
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

    Private GRUPEOLAKSICADataGrid1 As GRUPEOLAKSICADataGrid

    Private Sub InitializeComponent()
        Me.GRUPEOLAKSICADataGrid1 = New GRUPEOLAKSICADataGrid
        CType(Me.GRUPEOLAKSICADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("GRUPEOLAKSICA", -1)
        Dim IDGRUPEOLAKSICA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGRUPEOLAKSICA")
        Dim NAZIVGRUPEOLAKSICA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVGRUPEOLAKSICA")
        Dim MAXIMALNIIZNOSGRUPE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXIMALNIIZNOSGRUPE")
        Me.SuspendLayout()
        IDGRUPEOLAKSICA.Header.Caption = "Šifra grupe olakšica"
        IDGRUPEOLAKSICA.Width = 90
        IDGRUPEOLAKSICA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDGRUPEOLAKSICA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDGRUPEOLAKSICA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDGRUPEOLAKSICA.CellAppearance = IDGRUPEOLAKSICA_CellAppearance
        NAZIVGRUPEOLAKSICA.Header.Caption = "Naziv grupe olakšica"
        NAZIVGRUPEOLAKSICA.Width = 200
        NAZIVGRUPEOLAKSICA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        MAXIMALNIIZNOSGRUPE.Header.Caption = "Maksimalni iznos grupe"
        MAXIMALNIIZNOSGRUPE.Width = 100
        MAXIMALNIIZNOSGRUPE.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim MAXIMALNIIZNOSGRUPE_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        MAXIMALNIIZNOSGRUPE_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        MAXIMALNIIZNOSGRUPE.CellAppearance = MAXIMALNIIZNOSGRUPE_CellAppearance
        MAXIMALNIIZNOSGRUPE.Format = "#,##0.00"
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDGRUPEOLAKSICA)
        Band0.Columns.Add(NAZIVGRUPEOLAKSICA)
        Band0.Columns.Add(MAXIMALNIIZNOSGRUPE)
        Me.GRUPEOLAKSICADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.GRUPEOLAKSICADataGrid1.Name = "GRUPEOLAKSICADataGrid1"
        Me.GRUPEOLAKSICADataGrid1.Tag = "GRUPEOLAKSICA"
        Me.GRUPEOLAKSICADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.GRUPEOLAKSICADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GRUPEOLAKSICADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GRUPEOLAKSICADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GRUPEOLAKSICADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GRUPEOLAKSICADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRUPEOLAKSICADataGrid1.FillAtStartup = False
        Me.GRUPEOLAKSICADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GRUPEOLAKSICADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GRUPEOLAKSICADataGrid1})
        Me.Name = "GRUPEOLAKSICAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.GRUPEOLAKSICAUserDataGrid_Load
        CType(Me.GRUPEOLAKSICADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
