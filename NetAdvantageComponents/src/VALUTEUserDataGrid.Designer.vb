Partial Class VALUTEUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VALUTE", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVALUTA")
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVALUTA")
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TECAJ")
        Me.SuspendLayout()
        'VALUTEDataGrid1
        '
        Appearance6 = New Infragistics.Win.Appearance()
        Me.VALUTEDataGrid1 = New VALUTEDataGrid()
        CType(Me.VALUTEDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = "Šifra valute"
        UltraGridColumn6.Width = 83
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance6
        Appearance7 = New Infragistics.Win.Appearance()
        UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = "Naziv valute"
        UltraGridColumn7.Width = 421
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance7
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = "Tečaj"
        UltraGridColumn8.Width = 86
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnn.nnnnnnnn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "#,##0.00"
        UltraGridColumn8.CellAppearance = Appearance8
        UltraGridBand2.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand2.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand2.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand2.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand2.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand2.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Columns.Add(UltraGridColumn6)
        UltraGridBand2.Columns.Add(UltraGridColumn7)
        UltraGridBand2.Columns.Add(UltraGridColumn8)
        Me.VALUTEDataGrid1.Visible = True
        Me.VALUTEDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.VALUTEDataGrid1.Name = "VALUTEDataGrid1"
        Me.VALUTEDataGrid1.Tag = "VALUTE"
        Me.VALUTEDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.VALUTEDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VALUTEDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.VALUTEDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.VALUTEDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.VALUTEDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VALUTEDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VALUTEDataGrid1.FillAtStartup = False
        Me.VALUTEDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.VALUTEDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.VALUTEDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.VALUTEDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        'VALUTEUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VALUTEDataGrid1})
        Me.Name = "VALUTEUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)

        AddHandler Me.Load, AddressOf VALUTEUserDataGrid_Load
        CType(Me.VALUTEDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private VALUTEDataGrid1 As VALUTEDataGrid
End Class
