Partial Class IRAUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing
    Private IRADataGrid1 As TalvaVio.Components.IRADataGrid

    Private Sub InitializeComponent()
        Me.IRADataGrid1 = New TalvaVio.Components.IRADataGrid
        CType(Me.IRADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("IRA", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDIRA")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IRAGODINA")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOKUMENT")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPDOKUMENTA")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPIRA")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPIRA")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPARTNER")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPARTNER")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NEPODLEZE")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZVOZ")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSTALO")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OSNOVICAZA0")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POREZNIOSNOVICA")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POREZNIPOREZ")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KRAJNJAOSNOVICA")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KRAJNJAPOREZ")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNOIRA")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DVOIRA")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VALUTAIRA")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("napomenaira")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("datumira")
        Me.SuspendLayout()
        '
        'UltraGridColumn1
        '
        Dim UltraGridAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = "IDIRA"
        UltraGridColumn1.Width = 46
        UltraGridAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = UltraGridAppearance1
        '
        'UltraGridColumn2
        '
        Dim UltraGridAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = "IRAGODINA"
        UltraGridColumn2.Width = 99
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = UltraGridAppearance2
        '
        'UltraGridColumn3
        '
        Dim UltraGridAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = "Šifra dokumenta"
        UltraGridColumn3.Width = 101
        UltraGridAppearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = UltraGridAppearance3
        '
        'UltraGridColumn4
        '
        Dim UltraGridAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = "IDTIPDOKUMENTA"
        UltraGridColumn4.Width = 95
        UltraGridAppearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn4.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = UltraGridAppearance4
        '
        'UltraGridColumn5
        '
        Dim UltraGridAppearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = "Šifra tip IRA"
        UltraGridColumn5.Width = 89
        UltraGridAppearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = UltraGridAppearance5
        '
        'UltraGridColumn6
        '
        Dim UltraGridAppearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = "Naziv tip IRA"
        UltraGridColumn6.Width = 421
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = UltraGridAppearance6
        '
        'UltraGridColumn7
        '
        Dim UltraGridAppearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = "Šifra partnera"
        UltraGridColumn7.Width = 95
        UltraGridAppearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = UltraGridAppearance7
        '
        'UltraGridColumn8
        '
        Dim UltraGridAppearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = "Naziv partnera"
        UltraGridColumn8.Width = 421
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = UltraGridAppearance8
        '
        'UltraGridColumn9
        '
        Dim UltraGridAppearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = "NEPODLEZE"
        UltraGridColumn9.Width = 68
        UltraGridAppearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "#,##0.00"
        UltraGridColumn9.CellAppearance = UltraGridAppearance9
        '
        'UltraGridColumn10
        '
        Dim UltraGridAppearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = "IZVOZ"
        UltraGridColumn10.Width = 62
        UltraGridAppearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = "#,##0.00"
        UltraGridColumn10.CellAppearance = UltraGridAppearance10
        '
        'UltraGridColumn11
        '
        Dim UltraGridAppearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = "OSTALO"
        UltraGridColumn11.Width = 62
        UltraGridAppearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = "#,##0.00"
        UltraGridColumn11.CellAppearance = UltraGridAppearance11
        '
        'UltraGridColumn12
        '
        Dim UltraGridAppearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = "OSNOVICAZ A0"
        UltraGridColumn12.Width = 86
        UltraGridAppearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = "#,##0.00"
        UltraGridColumn12.CellAppearance = UltraGridAppearance12
        '
        'UltraGridColumn13
        '
        Dim UltraGridAppearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = "POREZNIOSNOVICA"
        UltraGridColumn13.Width = 104
        UltraGridAppearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = "#,##0.00"
        UltraGridColumn13.CellAppearance = UltraGridAppearance13
        '
        'UltraGridColumn14
        '
        Dim UltraGridAppearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = "POREZNIPOREZ"
        UltraGridColumn14.Width = 86
        UltraGridAppearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn14.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn14.Format = "#,##0.00"
        UltraGridColumn14.CellAppearance = UltraGridAppearance14
        '
        'UltraGridColumn15
        '
        Dim UltraGridAppearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn15.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = "KRAJNJAOSNOVICA"
        UltraGridColumn15.Width = 104
        UltraGridAppearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Format = "#,##0.00"
        UltraGridColumn15.CellAppearance = UltraGridAppearance15
        '
        'UltraGridColumn16
        '
        Dim UltraGridAppearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn16.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = "KRAJNJAPOREZ"
        UltraGridColumn16.Width = 86
        UltraGridAppearance16.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn16.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn16.Format = "#,##0.00"
        UltraGridColumn16.CellAppearance = UltraGridAppearance16
        '
        'UltraGridColumn17
        '
        Dim UltraGridAppearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = "UKUPNOIRA"
        UltraGridColumn17.Width = 68
        UltraGridAppearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn17.Format = "#,##0.00"
        UltraGridColumn17.CellAppearance = UltraGridAppearance17
        '
        'UltraGridColumn18
        '
        Dim UltraGridAppearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn18.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn18.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = "DVOIRA"
        UltraGridColumn18.Width = 130
        UltraGridColumn18.Format = "d"
        UltraGridColumn18.CellAppearance = UltraGridAppearance18
        '
        'UltraGridColumn19
        '
        Dim UltraGridAppearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = "VALUTAIRA"
        UltraGridColumn19.Width = 130
        UltraGridColumn19.Format = "d"
        UltraGridColumn19.CellAppearance = UltraGridAppearance19
        '
        'UltraGridColumn20
        '
        Dim UltraGridAppearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Caption = "napomenaira"
        UltraGridColumn20.Width = 421
        UltraGridColumn20.Format = ""
        UltraGridColumn20.CellAppearance = UltraGridAppearance20
        '
        'UltraGridColumn21
        '
        Dim UltraGridAppearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn21.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn21.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridAppearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn21.Header.Caption = "datumira"
        UltraGridColumn21.Width = 130
        UltraGridColumn21.Format = "d"
        UltraGridColumn21.CellAppearance = UltraGridAppearance21
        '
        'UltraGridBand1
        '
        UltraGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        UltraGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridBand1.Columns.Add(UltraGridColumn14)
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridBand1.Columns.Add(UltraGridColumn19)
        UltraGridBand1.Columns.Add(UltraGridColumn20)
        UltraGridBand1.Columns.Add(UltraGridColumn21)
        ' 
        'IRADataGrid1
        ' 
        With Me.IRADataGrid1
            .Visible = True
            .Location = New System.Drawing.Point(0, 0)
            .Name = "IRADataGrid1"
            .Tag = "IRA"
            .Size = New System.Drawing.Size(512, 324)
            .DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            .DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
            .DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
            .DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
            .Dock = DockStyle.Fill
            .FillAtStartup = False
            .Font = New System.Drawing.Font("Tahoma", 9.0!)
            .DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
            .DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            .DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        End With
        '
        'IRAUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.IRADataGrid1})
        Me.Name = "IRAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.IRAUserDataGrid_Load
        CType(Me.IRADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
