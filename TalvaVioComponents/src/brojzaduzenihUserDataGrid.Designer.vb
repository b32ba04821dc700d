Partial Class brojzaduzenihUserDataGrid
  Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Private brojzaduzenihDataGrid1 As TalvaVio.Components.brojzaduzenihDataGrid
    Private Sub InitializeComponent()
        Me.brojzaduzenihDataGrid1 = New TalvaVio.Components.brojzaduzenihDataGrid
        CType(Me.brojzaduzenihDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()

        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("INSTALACIJA", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERZADUZENJEIDPARTNER")
        Me.SuspendLayout()
        '
        'UltraGridColumn1
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = "Šifra partnera"
        UltraGridColumn1.Width = 95
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        '
        'brojzaduzenihDataGrid1
        '
        Me.brojzaduzenihDataGrid1.Visible = True
        Me.brojzaduzenihDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.brojzaduzenihDataGrid1.Name = "brojzaduzenihDataGrid1"
        Me.brojzaduzenihDataGrid1.Tag = "INSTALACIJA"
        Me.brojzaduzenihDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.brojzaduzenihDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.brojzaduzenihDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.brojzaduzenihDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.brojzaduzenihDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.brojzaduzenihDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.brojzaduzenihDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.brojzaduzenihDataGrid1.FillAtStartup = False
        Me.brojzaduzenihDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.brojzaduzenihDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.brojzaduzenihDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.brojzaduzenihDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'brojzaduzenihUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.brojzaduzenihDataGrid1})
        Me.Name = "brojzaduzenihUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.brojzaduzenihUserDataGrid_Load)
        CType(Me.brojzaduzenihDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
