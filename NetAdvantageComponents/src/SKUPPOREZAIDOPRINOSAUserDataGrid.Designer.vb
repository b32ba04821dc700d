Partial Public Class SKUPPOREZAIDOPRINOSAUserDataGrid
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

    Private SKUPPOREZAIDOPRINOSADataGrid1 As SKUPPOREZAIDOPRINOSADataGrid

    Private Sub InitializeComponent()
        Me.SKUPPOREZAIDOPRINOSADataGrid1 = New SKUPPOREZAIDOPRINOSADataGrid
        CType(Me.SKUPPOREZAIDOPRINOSADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SKUPPOREZAIDOPRINOSA", -1)
        Dim IDSKUPPOREZAIDOPRINOSA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSKUPPOREZAIDOPRINOSA")
        Dim NAZIVSKUPPOREZAIDOPRINOSA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSKUPPOREZAIDOPRINOSA")
        Me.SuspendLayout()
        IDSKUPPOREZAIDOPRINOSA.Header.Caption = "Šifra skupine"
        IDSKUPPOREZAIDOPRINOSA.Width = 90
        IDSKUPPOREZAIDOPRINOSA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDSKUPPOREZAIDOPRINOSA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDSKUPPOREZAIDOPRINOSA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDSKUPPOREZAIDOPRINOSA.CellAppearance = IDSKUPPOREZAIDOPRINOSA_CellAppearance
        NAZIVSKUPPOREZAIDOPRINOSA.Header.Caption = "Naziv skupine poreza i doprinosa"
        NAZIVSKUPPOREZAIDOPRINOSA.Width = 200
        NAZIVSKUPPOREZAIDOPRINOSA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDSKUPPOREZAIDOPRINOSA)
        Band0.Columns.Add(NAZIVSKUPPOREZAIDOPRINOSA)
        Me.SKUPPOREZAIDOPRINOSADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.SKUPPOREZAIDOPRINOSADataGrid1.Name = "SKUPPOREZAIDOPRINOSADataGrid1"
        Me.SKUPPOREZAIDOPRINOSADataGrid1.Tag = "SKUPPOREZAIDOPRINOSA"
        Me.SKUPPOREZAIDOPRINOSADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.SKUPPOREZAIDOPRINOSADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SKUPPOREZAIDOPRINOSADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.SKUPPOREZAIDOPRINOSADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SKUPPOREZAIDOPRINOSADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.SKUPPOREZAIDOPRINOSADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SKUPPOREZAIDOPRINOSADataGrid1.FillAtStartup = False
        Me.SKUPPOREZAIDOPRINOSADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SKUPPOREZAIDOPRINOSADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.SKUPPOREZAIDOPRINOSADataGrid1})
        Me.Name = "SKUPPOREZAIDOPRINOSAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.SKUPPOREZAIDOPRINOSAUserDataGrid_Load
        CType(Me.SKUPPOREZAIDOPRINOSADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
