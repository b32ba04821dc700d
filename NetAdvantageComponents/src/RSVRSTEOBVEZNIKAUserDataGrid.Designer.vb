Partial Public Class RSVRSTEOBVEZNIKAUserDataGrid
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

    Private RSVRSTEOBVEZNIKADataGrid1 As RSVRSTEOBVEZNIKADataGrid

    Private Sub InitializeComponent()
        Me.RSVRSTEOBVEZNIKADataGrid1 = New RSVRSTEOBVEZNIKADataGrid
        CType(Me.RSVRSTEOBVEZNIKADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSVRSTEOBVEZNIKA", -1)
        Dim IDRSVRSTEOBVEZNIKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBVEZNIKA")
        Dim NAZIVRSVRSTEOBVEZNIKA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBVEZNIKA")
        Me.SuspendLayout()
        IDRSVRSTEOBVEZNIKA.Header.Caption = "Šifra vrste obveznika"
        IDRSVRSTEOBVEZNIKA.Width = 90
        IDRSVRSTEOBVEZNIKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVRSVRSTEOBVEZNIKA.Header.Caption = "Naziv vrste obveznika"
        NAZIVRSVRSTEOBVEZNIKA.Width = 200
        NAZIVRSVRSTEOBVEZNIKA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDRSVRSTEOBVEZNIKA)
        Band0.Columns.Add(NAZIVRSVRSTEOBVEZNIKA)
        Me.RSVRSTEOBVEZNIKADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.RSVRSTEOBVEZNIKADataGrid1.Name = "RSVRSTEOBVEZNIKADataGrid1"
        Me.RSVRSTEOBVEZNIKADataGrid1.Tag = "RSVRSTEOBVEZNIKA"
        Me.RSVRSTEOBVEZNIKADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.RSVRSTEOBVEZNIKADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RSVRSTEOBVEZNIKADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RSVRSTEOBVEZNIKADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RSVRSTEOBVEZNIKADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RSVRSTEOBVEZNIKADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSVRSTEOBVEZNIKADataGrid1.FillAtStartup = False
        Me.RSVRSTEOBVEZNIKADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RSVRSTEOBVEZNIKADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RSVRSTEOBVEZNIKADataGrid1})
        Me.Name = "RSVRSTEOBVEZNIKAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.RSVRSTEOBVEZNIKAUserDataGrid_Load
        CType(Me.RSVRSTEOBVEZNIKADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
