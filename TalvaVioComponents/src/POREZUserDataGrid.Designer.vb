Partial Class POREZUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private POREZDataGrid1 As TalvaVio.Components.POREZDataGrid

    Private Sub InitializeComponent()
        Me.POREZDataGrid1 = New TalvaVio.Components.POREZDataGrid
        CType(Me.POREZDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("POREZ", -1)
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPOREZ")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        UltraGridColumn23 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPOREZ")
        Dim Appearance4 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'Appearance1
        '
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = "Šifra poreza"
        UltraGridColumn19.Width = 83
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn19.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn19.Format = ""
        UltraGridColumn19.CellAppearance = Appearance1
        Appearance2 = New Infragistics.Win.Appearance
        UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Caption = "Stopa poreza"
        UltraGridColumn20.Width = 86
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn20.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn20.Format = "#,##0.00"
        UltraGridColumn20.CellAppearance = Appearance2
        Appearance4 = New Infragistics.Win.Appearance
        UltraGridColumn23.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn23.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn23.Header.Caption = "Naziv poreza"
        UltraGridColumn23.Width = 421
        UltraGridColumn23.Format = ""
        UltraGridColumn23.CellAppearance = Appearance4
        UltraGridBand7.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand7.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand7.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand7.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand7.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand7.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand7.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Columns.Add(UltraGridColumn19)
        UltraGridBand7.Columns.Add(UltraGridColumn20)
        UltraGridBand7.Columns.Add(UltraGridColumn23)
        '
        'POREZDataGrid1
        '
        Me.POREZDataGrid1.Visible = True
        Me.POREZDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.POREZDataGrid1.Name = "POREZDataGrid1"
        Me.POREZDataGrid1.Tag = "POREZ"
        Me.POREZDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.POREZDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.POREZDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.POREZDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.POREZDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.POREZDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.POREZDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POREZDataGrid1.FillAtStartup = False
        Me.POREZDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.POREZDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.POREZDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.POREZDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        '
        'POREZUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.POREZDataGrid1})
        Me.Name = "POREZUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.POREZUserDataGrid_Load
        CType(Me.POREZDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
