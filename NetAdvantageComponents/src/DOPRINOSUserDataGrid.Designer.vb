Imports A2ComponentsLibrary
Imports VallevanDataGrid
Imports Utilities
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Class DOPRINOSUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private DOPRINOSDataGrid1 As DOPRINOSDataGrid
    Private Sub InitializeComponent()
        Me.DOPRINOSDataGrid1 = New DOPRINOSDataGrid
        CType(Me.DOPRINOSDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim BAND_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DOPRINOS", -1)
        Dim COLUMN_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOPRINOS")
        Dim COLUMN_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDOPRINOS")
        Dim COLUMN_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTADOPRINOS")
        Dim COLUMN_3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTADOPRINOS")
        Dim COLUMN_4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
        Dim COLUMN_5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODOPRINOS")
        Dim COLUMN_6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PODOPRINOS")
        Dim COLUMN_7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZDOPRINOS")
        Dim COLUMN_8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZDOPRINOS")
        Dim COLUMN_9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJDOPRINOS1")
        Dim COLUMN_10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJDOPRINOS2")
        Dim COLUMN_11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJADOPRINOS")
        Dim COLUMN_12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJADOPRINOS")
        Dim COLUMN_13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIDOPRINOS")
        Dim COLUMN_14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNDOPRINOS")
        Dim COLUMN_15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MINDOPRINOS")
        Dim COLUMN_16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXDOPRINOS")
        Dim Appearance0 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'COLUMN_0
        '
        Appearance0 = New Infragistics.Win.Appearance
        COLUMN_0.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_0.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance0.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_0.Header.Caption = "Šifra doprinosa"
        COLUMN_0.Width = 101
        Appearance0.TextHAlign = Infragistics.Win.HAlign.Right
        COLUMN_0.MaskInput = "{LOC}-nnnnn"
        COLUMN_0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        COLUMN_0.Format = ""
        COLUMN_0.CellAppearance = Appearance0
        '
        'COLUMN_1
        '
        Appearance1 = New Infragistics.Win.Appearance
        COLUMN_1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_1.Header.Caption = "Naziv doprinosa"
        COLUMN_1.Width = 421
        COLUMN_1.Format = ""
        COLUMN_1.CellAppearance = Appearance1
        '
        'COLUMN_2
        '
        Appearance2 = New Infragistics.Win.Appearance
        COLUMN_2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_2.Header.Caption = "Šifra vrste doprinosa"
        COLUMN_2.Width = 138
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        COLUMN_2.MaskInput = "{LOC}-nnnnn"
        COLUMN_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        COLUMN_2.Format = ""
        COLUMN_2.CellAppearance = Appearance2
        '
        'COLUMN_3
        '
        Appearance3 = New Infragistics.Win.Appearance
        COLUMN_3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_3.Header.Caption = "Naziv vrste doprinosa"
        COLUMN_3.Width = 421
        COLUMN_3.Format = ""
        COLUMN_3.CellAppearance = Appearance3
        '
        'COLUMN_4
        '
        Appearance4 = New Infragistics.Win.Appearance
        COLUMN_4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_4.Header.Caption = "Stopa doprinosa"
        COLUMN_4.Width = 104
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        COLUMN_4.MaskInput = "{LOC}-nn.nn"
        COLUMN_4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        COLUMN_4.Format = "#,##0.00"
        COLUMN_4.CellAppearance = Appearance4
        '
        'COLUMN_5
        '
        Appearance5 = New Infragistics.Win.Appearance
        COLUMN_5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_5.Header.Caption = "Model odobrenja doprinosa"
        COLUMN_5.Width = 265
        COLUMN_5.Format = ""
        COLUMN_5.CellAppearance = Appearance5
        '
        'COLUMN_6
        '
        Appearance6 = New Infragistics.Win.Appearance
        COLUMN_6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_6.Header.Caption = "Poziv odobrenja doprinosa"
        COLUMN_6.Width = 265
        COLUMN_6.Format = ""
        COLUMN_6.CellAppearance = Appearance6
        '
        'COLUMN_7
        '
        Appearance7 = New Infragistics.Win.Appearance
        COLUMN_7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_7.Header.Caption = "Model zaduženja doprinosa"
        COLUMN_7.Width = 265
        COLUMN_7.Format = ""
        COLUMN_7.CellAppearance = Appearance7
        '
        'COLUMN_8
        '
        Appearance8 = New Infragistics.Win.Appearance
        COLUMN_8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_8.Header.Caption = "Poziv zaduženja doprinosa"
        COLUMN_8.Width = 265
        COLUMN_8.Format = ""
        COLUMN_8.CellAppearance = Appearance8
        '
        'COLUMN_9
        '
        Appearance9 = New Infragistics.Win.Appearance
        COLUMN_9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_9.Header.Caption = "Primatelj doprinosa"
        COLUMN_9.Width = 213
        COLUMN_9.Format = ""
        COLUMN_9.CellAppearance = Appearance9
        '
        'COLUMN_10
        '
        Appearance10 = New Infragistics.Win.Appearance
        COLUMN_10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_10.Header.Caption = "Primatelj doprinosa (2)"
        COLUMN_10.Width = 245
        COLUMN_10.Format = ""
        COLUMN_10.CellAppearance = Appearance10
        '
        'COLUMN_11
        '
        Appearance11 = New Infragistics.Win.Appearance
        COLUMN_11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_11.Header.Caption = "Šifra opisa plaćanja doprinosa"
        COLUMN_11.Width = 317
        COLUMN_11.Format = ""
        COLUMN_11.CellAppearance = Appearance11
        '
        'COLUMN_12
        '
        Appearance12 = New Infragistics.Win.Appearance
        COLUMN_12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_12.Header.Caption = "Opis plaćanja doprinosa"
        COLUMN_12.Width = 379
        COLUMN_12.Format = ""
        COLUMN_12.CellAppearance = Appearance12
        '
        'COLUMN_13
        '
        Appearance13 = New Infragistics.Win.Appearance
        COLUMN_13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_13.Header.Caption = "VBDI za doprinos"
        COLUMN_13.Width = 172
        COLUMN_13.Format = ""
        COLUMN_13.CellAppearance = Appearance13
        '
        'COLUMN_14
        '
        Appearance14 = New Infragistics.Win.Appearance
        COLUMN_14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_14.Header.Caption = "Žiro račun za doprinos"
        COLUMN_14.Width = 234
        COLUMN_14.Format = ""
        COLUMN_14.CellAppearance = Appearance14
        '
        'COLUMN_15
        '
        Appearance15 = New Infragistics.Win.Appearance
        COLUMN_15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_15.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_15.Header.Caption = "Minimalna osnovica za obračun doprinosa"
        COLUMN_15.Width = 251
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        COLUMN_15.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        COLUMN_15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        COLUMN_15.Format = "#,##0.00"
        COLUMN_15.CellAppearance = Appearance15
        '
        'COLUMN_16
        '
        Appearance16 = New Infragistics.Win.Appearance
        COLUMN_16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        COLUMN_16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        COLUMN_16.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        COLUMN_16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        COLUMN_16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        COLUMN_16.Header.Caption = "Maksimalna osnovica za obračun doprinosa"
        COLUMN_16.Width = 257
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        COLUMN_16.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        COLUMN_16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        COLUMN_16.Format = "#,##0.00"
        COLUMN_16.CellAppearance = Appearance16
        '
        'BAND_0
        '
        BAND_0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        BAND_0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        BAND_0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BAND_0.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        BAND_0.Header.Appearance.FontData.SizeInPoints = CType(9, Single)
        BAND_0.Header.Appearance.FontData.Name = "Tahoma"
        BAND_0.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        BAND_0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BAND_0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        BAND_0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BAND_0.Columns.Add(COLUMN_0)
        BAND_0.Columns.Add(COLUMN_1)
        BAND_0.Columns.Add(COLUMN_2)
        BAND_0.Columns.Add(COLUMN_3)
        BAND_0.Columns.Add(COLUMN_4)
        BAND_0.Columns.Add(COLUMN_5)
        BAND_0.Columns.Add(COLUMN_6)
        BAND_0.Columns.Add(COLUMN_7)
        BAND_0.Columns.Add(COLUMN_8)
        BAND_0.Columns.Add(COLUMN_9)
        BAND_0.Columns.Add(COLUMN_10)
        BAND_0.Columns.Add(COLUMN_11)
        BAND_0.Columns.Add(COLUMN_12)
        BAND_0.Columns.Add(COLUMN_13)
        BAND_0.Columns.Add(COLUMN_14)
        BAND_0.Columns.Add(COLUMN_15)
        BAND_0.Columns.Add(COLUMN_16)
        '
        'DOPRINOSDataGrid1
        '
        Me.DOPRINOSDataGrid1.Visible = True
        Me.DOPRINOSDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DOPRINOSDataGrid1.Name = "DOPRINOSDataGrid1"
        Me.DOPRINOSDataGrid1.Tag = "DOPRINOS"
        Me.DOPRINOSDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.DOPRINOSDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DOPRINOSDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.DOPRINOSDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DOPRINOSDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.DOPRINOSDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DOPRINOSDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DOPRINOSDataGrid1.FillAtStartup = False
        Me.DOPRINOSDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DOPRINOSDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DOPRINOSDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.DOPRINOSDataGrid1.DisplayLayout.BandsSerializer.Add(BAND_0)
        '
        'DOPRINOSUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DOPRINOSDataGrid1})
        Me.Name = "DOPRINOSUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.DOPRINOSUserDataGrid_Load)
        CType(Me.DOPRINOSDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
