Partial Public Class VRSTAELEMENTUserDataGrid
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

    Private VRSTAELEMENTDataGrid1 As VRSTAELEMENTDataGrid

    Private Sub InitializeComponent()
        Me.VRSTAELEMENTDataGrid1 = New VRSTAELEMENTDataGrid
        CType(Me.VRSTAELEMENTDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VRSTAELEMENT", -1)
        Dim IDVRSTAELEMENTA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim NAZIVVRSTAELEMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Me.SuspendLayout()
        IDVRSTAELEMENTA.Header.Caption = "Šifra vrste elementa"
        IDVRSTAELEMENTA.Width = 90
        IDVRSTAELEMENTA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Dim IDVRSTAELEMENTA_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        IDVRSTAELEMENTA_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        IDVRSTAELEMENTA.CellAppearance = IDVRSTAELEMENTA_CellAppearance
        NAZIVVRSTAELEMENT.Header.Caption = "Naziv vrste elementa"
        NAZIVVRSTAELEMENT.Width = 200
        NAZIVVRSTAELEMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDVRSTAELEMENTA)
        Band0.Columns.Add(NAZIVVRSTAELEMENT)
        Me.VRSTAELEMENTDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.VRSTAELEMENTDataGrid1.Name = "VRSTAELEMENTDataGrid1"
        Me.VRSTAELEMENTDataGrid1.Tag = "VRSTAELEMENT"
        Me.VRSTAELEMENTDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.VRSTAELEMENTDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VRSTAELEMENTDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VRSTAELEMENTDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.VRSTAELEMENTDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VRSTAELEMENTDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VRSTAELEMENTDataGrid1.FillAtStartup = False
        Me.VRSTAELEMENTDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.VRSTAELEMENTDataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VRSTAELEMENTDataGrid1})
        Me.Name = "VRSTAELEMENTUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.VRSTAELEMENTUserDataGrid_Load
        CType(Me.VRSTAELEMENTDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
