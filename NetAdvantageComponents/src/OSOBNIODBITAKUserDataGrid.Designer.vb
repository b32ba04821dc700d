Partial Public Class OSOBNIODBITAKUserDataGrid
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

    Private OSOBNIODBITAKDataGrid1 As OSOBNIODBITAKDataGrid

    Private Sub InitializeComponent()
        Me.OSOBNIODBITAKDataGrid1 = New OSOBNIODBITAKDataGrid
        CType(Me.OSOBNIODBITAKDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OSOBNIODBITAK", -1)
        Dim IDOSOBNIODBITAK As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSOBNIODBITAK")
        Dim NAZIVOSOBNIODBITAK As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSOBNIODBITAK")
        Dim FAKTOROSOBNOGODBITKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FAKTOROSOBNOGODBITKA")
        Me.SuspendLayout()
        IDOSOBNIODBITAK.Header.Caption = "Šifra osobnog odbitka"
        IDOSOBNIODBITAK.Width = 90
        IDOSOBNIODBITAK.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDOSOBNIODBITAK_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDOSOBNIODBITAK_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDOSOBNIODBITAK.CellAppearance = IDOSOBNIODBITAK_CellAppearance
        NAZIVOSOBNIODBITAK.Header.Caption = "Naziv osobnog odbitka"
        NAZIVOSOBNIODBITAK.Width = 200
        NAZIVOSOBNIODBITAK.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        FAKTOROSOBNOGODBITKA.Header.Caption = "Faktor osobnog odbitka"
        FAKTOROSOBNOGODBITKA.Width = 100
        FAKTOROSOBNOGODBITKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim FAKTOROSOBNOGODBITKA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        FAKTOROSOBNOGODBITKA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        FAKTOROSOBNOGODBITKA.CellAppearance = FAKTOROSOBNOGODBITKA_CellAppearance
        FAKTOROSOBNOGODBITKA.Format = "#,##0.00"
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDOSOBNIODBITAK)
        Band0.Columns.Add(NAZIVOSOBNIODBITAK)
        Band0.Columns.Add(FAKTOROSOBNOGODBITKA)
        Me.OSOBNIODBITAKDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.OSOBNIODBITAKDataGrid1.Name = "OSOBNIODBITAKDataGrid1"
        Me.OSOBNIODBITAKDataGrid1.Tag = "OSOBNIODBITAK"
        Me.OSOBNIODBITAKDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.OSOBNIODBITAKDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OSOBNIODBITAKDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OSOBNIODBITAKDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OSOBNIODBITAKDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OSOBNIODBITAKDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OSOBNIODBITAKDataGrid1.FillAtStartup = False
        Me.OSOBNIODBITAKDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.OSOBNIODBITAKDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OSOBNIODBITAKDataGrid1})
        Me.Name = "OSOBNIODBITAKUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.OSOBNIODBITAKUserDataGrid_Load
        CType(Me.OSOBNIODBITAKDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
