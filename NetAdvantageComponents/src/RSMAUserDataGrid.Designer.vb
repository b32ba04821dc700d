Partial Class RSMAUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private RSMADataGrid1 As RSMADataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.RSMADataGrid1 = New NetAdvantage.Components.RSMADataGrid()
        CType(Me.RSMADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSMA", -1)
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance30 As Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance29 As Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance35 As Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance33 As Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance32 As Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance31 As Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance28 As Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDENTIFIKATOROBRASCA")
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance26 As Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance27 As Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOBRACUNARSM")
        UltraGridColumn14 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBOBVEZNIKA")
        UltraGridColumn15 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBGOBVEZNIKA")
        UltraGridColumn16 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBVEZNIKA")
        UltraGridColumn17 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRESA")
        UltraGridColumn18 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBVEZNIKA")
        UltraGridColumn19 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBVEZNIKA")
        UltraGridColumn20 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBRACUNA")
        UltraGridColumn21 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBRACUNA")
        UltraGridColumn12 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mjesecoBRACUNArsm")
        UltraGridColumn4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("godinaobracunarsm")
        UltraGridColumn22 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJOSIGURANIKA")
        UltraGridColumn23 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOBRACUNANEPLACE")
        UltraGridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOSNOVICEZADOPRINOSE")
        UltraGridColumn7 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MIO1")
        UltraGridColumn25 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MIO2")
        UltraGridColumn26 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSISPLACENEPLACE")
        UltraGridColumn27 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mjesecisplatersm")
        UltraGridColumn28 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("godinaisplatersm")
        UltraGridBand2 = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSMA_RSMA1", 0)
        UltraGridColumn29 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDENTIFIKATOROBRASCA")
        UltraGridColumn30 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        UltraGridColumn31 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("REDNIBROJ")
        UltraGridColumn32 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIMEIIME")
        UltraGridColumn33 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBGOSIGURANIKA")
        UltraGridColumn10 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAGRADARADA")
        UltraGridColumn11 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OO")
        UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("B")
        UltraGridColumn34 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OD")
        UltraGridColumn13 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOO")
        UltraGridColumn5 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOBRACUNANEPLACERSMB")
        UltraGridColumn6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOSNOVICEZADOPRINOSERSMB")
        UltraGridColumn8 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MIO1RSMB")
        UltraGridColumn9 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MIO2RSMB")
        UltraGridColumn35 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSISPLACENEPLACERSMB")
        Me.SuspendLayout()
        '
        'RSMADataGrid1
        '
        Appearance10 = New Infragistics.Win.Appearance
        UltraGridColumn61.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn61.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn61.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn61.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn61.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn61.Header.Caption = "IDENTIFIKATOROBRASCA"
        UltraGridColumn61.Width = 213
        UltraGridColumn61.Format = ""
        UltraGridColumn61.CellAppearance = Appearance10
        Dim Appearance34 As New Infragistics.Win.Appearance()
        UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = "SIFRAOBRACUNARSM"
        UltraGridColumn2.Width = 172
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance34
        Appearance15 = New Infragistics.Win.Appearance
        UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = "MBOBVEZNIKA"
        UltraGridColumn14.Width = 130
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = Appearance15
        Appearance16 = New Infragistics.Win.Appearance
        UltraGridColumn15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn15.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = "MBGOBVEZNIKA"
        UltraGridColumn15.Width = 141
        UltraGridColumn15.Format = ""
        UltraGridColumn15.CellAppearance = Appearance16
        Appearance17 = New Infragistics.Win.Appearance
        UltraGridColumn16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn16.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = "NAZIVOBVEZNIKA"
        UltraGridColumn16.Width = 421
        UltraGridColumn16.Format = ""
        UltraGridColumn16.CellAppearance = Appearance17
        Appearance18 = New Infragistics.Win.Appearance
        UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = "ADRESA"
        UltraGridColumn17.Width = 421
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = Appearance18
        Appearance19 = New Infragistics.Win.Appearance
        UltraGridColumn18.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn18.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = "Šifra vrste obveznika"
        UltraGridColumn18.Width = 224
        UltraGridColumn18.Format = ""
        UltraGridColumn18.CellAppearance = Appearance19
        Appearance20 = New Infragistics.Win.Appearance
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = "Naziv vrste obveznika"
        UltraGridColumn19.Width = 421
        UltraGridColumn19.Format = ""
        UltraGridColumn19.CellAppearance = Appearance20
        Appearance21 = New Infragistics.Win.Appearance
        UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Caption = "Šifra vrste obraeuna"
        UltraGridColumn20.Width = 213
        UltraGridColumn20.Format = ""
        UltraGridColumn20.CellAppearance = Appearance21
        Appearance22 = New Infragistics.Win.Appearance
        UltraGridColumn21.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn21.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn21.Header.Caption = "Naziv vrste obraeuna"
        UltraGridColumn21.Width = 421
        UltraGridColumn21.Format = ""
        UltraGridColumn21.CellAppearance = Appearance22
        Appearance13 = New Infragistics.Win.Appearance
        UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = "mjeseco BRACUN Arsm"
        UltraGridColumn12.Width = 203
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance13
        Appearance4 = New Infragistics.Win.Appearance
        UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = "godinaobracunarsm"
        UltraGridColumn4.Width = 182
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance4
        Appearance23 = New Infragistics.Win.Appearance
        UltraGridColumn22.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn22.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn22.Header.Caption = "BROJOSIGURANIKA"
        UltraGridColumn22.Width = 162
        UltraGridColumn22.Format = ""
        UltraGridColumn22.CellAppearance = Appearance23
        Appearance24 = New Infragistics.Win.Appearance
        UltraGridColumn23.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn23.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn23.Header.Caption = "IZNOSOBRACUNANEPLACE"
        UltraGridColumn23.Width = 135
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn23.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn23.Format = "#,##0.00"
        UltraGridColumn23.CellAppearance = Appearance24
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = "IZNOSOSNOVICEZADOPRINOSE"
        UltraGridColumn1.Width = 159
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = "#,##0.00"
        UltraGridColumn1.CellAppearance = Appearance1
        Appearance8 = New Infragistics.Win.Appearance
        UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = "MI O1"
        UltraGridColumn7.Width = 86
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = "#,##0.00"
        UltraGridColumn7.CellAppearance = Appearance8
        Appearance25 = New Infragistics.Win.Appearance
        UltraGridColumn25.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn25.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn25.Header.Caption = "MI O2"
        UltraGridColumn25.Width = 86
        Appearance25.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn25.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn25.Format = "#,##0.00"
        UltraGridColumn25.CellAppearance = Appearance25
        Appearance26 = New Infragistics.Win.Appearance
        UltraGridColumn26.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn26.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn26.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn26.Header.Caption = "IZNOSISPLACENEPLACE"
        UltraGridColumn26.Width = 129
        Appearance26.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn26.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn26.Format = "#,##0.00"
        UltraGridColumn26.CellAppearance = Appearance26
        Appearance27 = New Infragistics.Win.Appearance
        UltraGridColumn27.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn27.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn27.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn27.Header.Caption = "mjesecisplatersm"
        UltraGridColumn27.Width = 172
        UltraGridColumn27.Format = ""
        UltraGridColumn27.CellAppearance = Appearance27
        Appearance28 = New Infragistics.Win.Appearance
        UltraGridColumn28.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn28.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn28.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance28.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn28.Header.Caption = "godinaisplatersm"
        UltraGridColumn28.Width = 172
        UltraGridColumn28.Format = ""
        UltraGridColumn28.CellAppearance = Appearance28
        Appearance29 = New Infragistics.Win.Appearance
        UltraGridColumn29.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn29.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn29.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn29.Header.Caption = "IDENTIFIKATOROBRASCA"
        UltraGridColumn29.Width = 213
        UltraGridColumn29.Format = ""
        UltraGridColumn29.CellAppearance = Appearance29
        UltraGridColumn29.Hidden = True
        Appearance30 = New Infragistics.Win.Appearance
        UltraGridColumn30.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn30.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn30.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn30.Header.Caption = "ID"
        UltraGridColumn30.Width = 40
        Appearance30.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn30.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn30.Format = ""
        UltraGridColumn30.CellAppearance = Appearance30
        Appearance31 = New Infragistics.Win.Appearance
        UltraGridColumn31.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn31.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn31.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn31.Header.Caption = "REDNIBROJ"
        UltraGridColumn31.Width = 99
        UltraGridColumn31.Format = ""
        UltraGridColumn31.CellAppearance = Appearance31
        Appearance32 = New Infragistics.Win.Appearance
        UltraGridColumn32.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn32.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn32.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance32.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn32.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn32.Header.Caption = "PREZIMEIIME"
        UltraGridColumn32.Width = 317
        UltraGridColumn32.Format = ""
        UltraGridColumn32.CellAppearance = Appearance32
        Appearance33 = New Infragistics.Win.Appearance
        UltraGridColumn33.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn33.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn33.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn33.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn33.Header.Caption = "MBGOSIGURANIKA"
        UltraGridColumn33.Width = 151
        UltraGridColumn33.Format = ""
        UltraGridColumn33.CellAppearance = Appearance33
        Appearance11 = New Infragistics.Win.Appearance
        UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = "SIFRAGRADARADA"
        UltraGridColumn10.Width = 151
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = Appearance11
        Appearance12 = New Infragistics.Win.Appearance
        UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = "OO"
        UltraGridColumn11.Width = 27
        UltraGridColumn11.Format = ""
        UltraGridColumn11.CellAppearance = Appearance12
        Appearance2 = New Infragistics.Win.Appearance
        UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = "B"
        UltraGridColumn3.Width = 16
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance2
        Appearance3 = New Infragistics.Win.Appearance
        UltraGridColumn34.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn34.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn34.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn34.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn34.Header.Caption = "OD"
        UltraGridColumn34.Width = 27
        UltraGridColumn34.Format = ""
        UltraGridColumn34.CellAppearance = Appearance3
        Appearance14 = New Infragistics.Win.Appearance
        UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = "DOO"
        UltraGridColumn13.Width = 37
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance14
        Appearance5 = New Infragistics.Win.Appearance
        UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = "IZNOSOBRACUNANEPLACERSMB"
        UltraGridColumn5.Width = 159
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = "#,##0.00"
        UltraGridColumn5.CellAppearance = Appearance5
        Appearance6 = New Infragistics.Win.Appearance
        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = "IZNOSOSNOVICEZADOPRINOSERSMB"
        UltraGridColumn6.Width = 184
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = "#,##0.00"
        UltraGridColumn6.CellAppearance = Appearance6
        Appearance7 = New Infragistics.Win.Appearance
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = "MIO1 RSMB"
        UltraGridColumn8.Width = 86
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "#,##0.00"
        UltraGridColumn8.CellAppearance = Appearance7
        Appearance9 = New Infragistics.Win.Appearance
        UltraGridColumn9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = "MIO2 RSMB"
        UltraGridColumn9.Width = 86
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "#,##0.00"
        UltraGridColumn9.CellAppearance = Appearance9
        Appearance35 = New Infragistics.Win.Appearance
        UltraGridColumn35.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn35.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn35.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance35.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn35.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn35.Header.Caption = "IZNOSISPLACENEPLACERSMB"
        UltraGridColumn35.Width = 153
        Appearance35.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn35.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn35.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn35.Format = "#,##0.00"
        UltraGridColumn35.CellAppearance = Appearance35
        '
        'UltraGridBand2
        '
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
        UltraGridBand2.Columns.Add(UltraGridColumn29)
        UltraGridBand2.Columns.Add(UltraGridColumn30)
        UltraGridBand2.Columns.Add(UltraGridColumn31)
        UltraGridBand2.Columns.Add(UltraGridColumn32)
        UltraGridBand2.Columns.Add(UltraGridColumn33)
        UltraGridBand2.Columns.Add(UltraGridColumn10)
        UltraGridBand2.Columns.Add(UltraGridColumn11)
        UltraGridBand2.Columns.Add(UltraGridColumn3)
        UltraGridBand2.Columns.Add(UltraGridColumn34)
        UltraGridBand2.Columns.Add(UltraGridColumn13)
        UltraGridBand2.Columns.Add(UltraGridColumn5)
        UltraGridBand2.Columns.Add(UltraGridColumn6)
        UltraGridBand2.Columns.Add(UltraGridColumn8)
        UltraGridBand2.Columns.Add(UltraGridColumn9)
        UltraGridBand2.Columns.Add(UltraGridColumn35)
        '
        'UltraGridBand1
        '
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
        UltraGridBand1.Columns.Add(UltraGridColumn61)
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridBand1.Columns.Add(UltraGridColumn14)
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridBand1.Columns.Add(UltraGridColumn19)
        UltraGridBand1.Columns.Add(UltraGridColumn20)
        UltraGridBand1.Columns.Add(UltraGridColumn21)
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridBand1.Columns.Add(UltraGridColumn22)
        UltraGridBand1.Columns.Add(UltraGridColumn23)
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridBand1.Columns.Add(UltraGridColumn25)
        UltraGridBand1.Columns.Add(UltraGridColumn26)
        UltraGridBand1.Columns.Add(UltraGridColumn27)
        UltraGridBand1.Columns.Add(UltraGridColumn28)
        '
        'RSMADataGrid1
        '
        Me.RSMADataGrid1.Visible = True
        Me.RSMADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.RSMADataGrid1.Name = "RSMADataGrid1"
        Me.RSMADataGrid1.Tag = "RSMA"
        Me.RSMADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.RSMADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RSMADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.RSMADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RSMADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.RSMADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RSMADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RSMADataGrid1.FillAtStartup = False
        Me.RSMADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RSMADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.RSMADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.RSMADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.RSMADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        '
        'RSMAUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RSMADataGrid1})
        Me.Name = "RSMAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.RSMAUserDataGrid_Load
        CType(Me.RSMADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
