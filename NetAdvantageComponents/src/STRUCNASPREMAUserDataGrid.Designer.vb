Partial Public Class STRUCNASPREMAUserDataGrid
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

    Private STRUCNASPREMADataGrid1 As STRUCNASPREMADataGrid

    Private Sub InitializeComponent()
        Me.STRUCNASPREMADataGrid1 = New STRUCNASPREMADataGrid
        CType(Me.STRUCNASPREMADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("STRUCNASPREMA", -1)
        Dim IDSTRUCNASPREMA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim NAZIVSTRUCNASPREMA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Me.SuspendLayout()
        IDSTRUCNASPREMA.Header.Caption = "Šifra stručne spreme"
        IDSTRUCNASPREMA.Width = 90
        IDSTRUCNASPREMA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDSTRUCNASPREMA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDSTRUCNASPREMA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDSTRUCNASPREMA.CellAppearance = IDSTRUCNASPREMA_CellAppearance
        NAZIVSTRUCNASPREMA.Header.Caption = "Naziv stručne spreme"
        NAZIVSTRUCNASPREMA.Width = 200
        NAZIVSTRUCNASPREMA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDSTRUCNASPREMA)
        Band0.Columns.Add(NAZIVSTRUCNASPREMA)
        Me.STRUCNASPREMADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.STRUCNASPREMADataGrid1.Name = "STRUCNASPREMADataGrid1"
        Me.STRUCNASPREMADataGrid1.Tag = "STRUCNASPREMA"
        Me.STRUCNASPREMADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.STRUCNASPREMADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.STRUCNASPREMADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.STRUCNASPREMADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.STRUCNASPREMADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.STRUCNASPREMADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.STRUCNASPREMADataGrid1.FillAtStartup = False
        Me.STRUCNASPREMADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.STRUCNASPREMADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.STRUCNASPREMADataGrid1})
        Me.Name = "STRUCNASPREMAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.STRUCNASPREMAUserDataGrid_Load
        CType(Me.STRUCNASPREMADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
