Partial Public Class RSVRSTEOBRACUNAUserDataGrid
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

    Private RSVRSTEOBRACUNADataGrid1 As RSVRSTEOBRACUNADataGrid

    Private Sub InitializeComponent()
        Me.RSVRSTEOBRACUNADataGrid1 = New RSVRSTEOBRACUNADataGrid
        CType(Me.RSVRSTEOBRACUNADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSVRSTEOBRACUNA", -1)
        Dim IDRSVRSTEOBRACUNA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBRACUNA")
        Dim NAZIVRSVRSTEOBRACUNA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBRACUNA")
        Me.SuspendLayout()
        IDRSVRSTEOBRACUNA.Header.Caption = "Šifra vrste obračuna"
        IDRSVRSTEOBRACUNA.Width = 90
        IDRSVRSTEOBRACUNA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVRSVRSTEOBRACUNA.Header.Caption = "Naziv vrste obračuna"
        NAZIVRSVRSTEOBRACUNA.Width = 200
        NAZIVRSVRSTEOBRACUNA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(IDRSVRSTEOBRACUNA)
        Band0.Columns.Add(NAZIVRSVRSTEOBRACUNA)
        Me.RSVRSTEOBRACUNADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.RSVRSTEOBRACUNADataGrid1.Name = "RSVRSTEOBRACUNADataGrid1"
        Me.RSVRSTEOBRACUNADataGrid1.Tag = "RSVRSTEOBRACUNA"
        Me.RSVRSTEOBRACUNADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.RSVRSTEOBRACUNADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RSVRSTEOBRACUNADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RSVRSTEOBRACUNADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RSVRSTEOBRACUNADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RSVRSTEOBRACUNADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSVRSTEOBRACUNADataGrid1.FillAtStartup = False
        Me.RSVRSTEOBRACUNADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RSVRSTEOBRACUNADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RSVRSTEOBRACUNADataGrid1})
        Me.Name = "RSVRSTEOBRACUNAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.RSVRSTEOBRACUNAUserDataGrid_Load
        CType(Me.RSVRSTEOBRACUNADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
