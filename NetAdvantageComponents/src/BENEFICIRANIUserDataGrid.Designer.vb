Partial Public Class BENEFICIRANIUserDataGrid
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

    Private BENEFICIRANIDataGrid1 As BENEFICIRANIDataGrid

    Private Sub InitializeComponent()
        Me.BENEFICIRANIDataGrid1 = New BENEFICIRANIDataGrid
        CType(Me.BENEFICIRANIDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BENEFICIRANI", -1)
        Dim IDBENEFICIRANI As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim NAZIVBENEFICIRANI As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim BROJPRIZNATIHMJESECI As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJPRIZNATIHMJESECI")
        Me.SuspendLayout()
        IDBENEFICIRANI.Header.Caption = "Šifra beneficiranog staža"
        IDBENEFICIRANI.Width = 90
        IDBENEFICIRANI.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVBENEFICIRANI.Header.Caption = "Naziv beneficiranog staža"
        NAZIVBENEFICIRANI.Width = 200
        NAZIVBENEFICIRANI.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        BROJPRIZNATIHMJESECI.Header.Caption = "Broj priznatih mjeseci"
        BROJPRIZNATIHMJESECI.Width = 90
        BROJPRIZNATIHMJESECI.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim BROJPRIZNATIHMJESECI_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        BROJPRIZNATIHMJESECI_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        BROJPRIZNATIHMJESECI.CellAppearance = BROJPRIZNATIHMJESECI_CellAppearance
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDBENEFICIRANI)
        Band0.Columns.Add(NAZIVBENEFICIRANI)
        Band0.Columns.Add(BROJPRIZNATIHMJESECI)
        Me.BENEFICIRANIDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.BENEFICIRANIDataGrid1.Name = "BENEFICIRANIDataGrid1"
        Me.BENEFICIRANIDataGrid1.Tag = "BENEFICIRANI"
        Me.BENEFICIRANIDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.BENEFICIRANIDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BENEFICIRANIDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BENEFICIRANIDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BENEFICIRANIDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BENEFICIRANIDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BENEFICIRANIDataGrid1.FillAtStartup = False
        Me.BENEFICIRANIDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BENEFICIRANIDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.BENEFICIRANIDataGrid1})
        Me.Name = "BENEFICIRANIUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.BENEFICIRANIUserDataGrid_Load
        CType(Me.BENEFICIRANIDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
