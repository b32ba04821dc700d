Partial Class IRASPRANCAUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing
    Private IRASPRANCADataGrid1 As IRASPRANCADataGrid

    Private Sub InitializeComponent()
        Me.IRASPRANCADataGrid1 = New IRASPRANCADataGrid
        CType(Me.IRASPRANCADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("IRASPRANCA", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDIRASPRANCA")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISIRASPRANCA")
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPDVIDKONTO")
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPDVNAZIVKONTO")
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPDVIDSTRANA")
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPDVNAZIVSTRANE")
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPOTRAZIVANJAIDKONTO")
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPOTRAZIVANJANAZIVKONTO")
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPOTRAZIVANJEIDSTRANA")
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPOTRAZIVANJENAZIVSTRANE")
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPRIHODAIDKONTO")
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPRIHODANAZIVKONTO")
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPRIHODIDSTRANA")
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPRIHODNAZIVSTRANE")
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGJED")
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVORGJED")
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMJESTOTROSKA")
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVMJESTOTROSKA")
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPIRA")
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPIRA")
        Dim Appearance20 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        Appearance1 = New Infragistics.Win.Appearance
        CType(UltraGridColumn1.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn1.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn1.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn1.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Šifra predloška"
        UltraGridColumn1.Width = 101
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        Appearance2 = New Infragistics.Win.Appearance
        CType(UltraGridColumn2.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn2.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn2.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn2.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Opis predloška"
        UltraGridColumn2.Width = 421
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        Appearance3 = New Infragistics.Win.Appearance
        CType(UltraGridColumn3.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn3.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn3.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn3.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Konto pdv-a"
        UltraGridColumn3.Width = 151
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance3
        Appearance4 = New Infragistics.Win.Appearance
        CType(UltraGridColumn4.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn4.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn4.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn4.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv konta"
        UltraGridColumn4.Width = 421
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance4
        Appearance5 = New Infragistics.Win.Appearance
        CType(UltraGridColumn5.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn5.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn5.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn5.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Sifra strane"
        UltraGridColumn5.Width = 83
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance5
        Appearance6 = New Infragistics.Win.Appearance
        CType(UltraGridColumn6.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn6.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn6.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn6.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv strane knjizenja"
        UltraGridColumn6.Width = 421
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance6
        Appearance7 = New Infragistics.Win.Appearance
        CType(UltraGridColumn7.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn7.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn7.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn7.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Konto potraživanje od kupaca"
        UltraGridColumn7.Width = 296
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance7
        Appearance8 = New Infragistics.Win.Appearance
        CType(UltraGridColumn8.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn8.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn8.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn8.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv konta"
        UltraGridColumn8.Width = 421
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = Appearance8
        Appearance9 = New Infragistics.Win.Appearance
        CType(UltraGridColumn9.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn9.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn9.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn9.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Sifra strane"
        UltraGridColumn9.Width = 83
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = Appearance9
        Appearance10 = New Infragistics.Win.Appearance
        CType(UltraGridColumn10.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn10.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn10.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn10.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv strane knjizenja"
        UltraGridColumn10.Width = 421
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = Appearance10
        Appearance11 = New Infragistics.Win.Appearance
        CType(UltraGridColumn11.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn11.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn11.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn11.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Konto prihoda"
        UltraGridColumn11.Width = 151
        UltraGridColumn11.Format = ""
        UltraGridColumn11.CellAppearance = Appearance11
        Appearance12 = New Infragistics.Win.Appearance
        CType(UltraGridColumn12.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn12.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn12.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn12.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv konta"
        UltraGridColumn12.Width = 421
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance12
        Appearance13 = New Infragistics.Win.Appearance
        CType(UltraGridColumn13.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn13.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn13.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn13.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Sifra strane"
        UltraGridColumn13.Width = 83
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance13
        Appearance14 = New Infragistics.Win.Appearance
        CType(UltraGridColumn14.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn14.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn14.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn14.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv strane knjizenja"
        UltraGridColumn14.Width = 421
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = Appearance14
        Appearance15 = New Infragistics.Win.Appearance
        CType(UltraGridColumn15.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn15.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn15.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn15.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Šifra OJ"
        UltraGridColumn15.Width = 59
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.MaskInput = "{LOC}-nnnnnnn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Format = ""
        UltraGridColumn15.CellAppearance = Appearance15
        Appearance16 = New Infragistics.Win.Appearance
        CType(UltraGridColumn16.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn16.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn16.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn16.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv OJ"
        UltraGridColumn16.Width = 421
        UltraGridColumn16.Format = ""
        UltraGridColumn16.CellAppearance = Appearance16
        Appearance17 = New Infragistics.Win.Appearance
        CType(UltraGridColumn17.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn17.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn17.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn17.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Šifra MT"
        UltraGridColumn17.Width = 59
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = Appearance17
        Appearance18 = New Infragistics.Win.Appearance
        CType(UltraGridColumn18.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn18.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn18.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn18.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv MT"
        UltraGridColumn18.Width = 421
        UltraGridColumn18.Format = ""
        UltraGridColumn18.CellAppearance = Appearance18
        Appearance19 = New Infragistics.Win.Appearance
        CType(UltraGridColumn19.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn19.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn19.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn19.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Šifra tip IRA"
        UltraGridColumn19.Width = 89
        Appearance19.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn19.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn19.Format = ""
        UltraGridColumn19.CellAppearance = Appearance19
        Appearance20 = New Infragistics.Win.Appearance
        CType(UltraGridColumn20.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.BackColor = System.Drawing.Color.MidnightBlue
        CType(UltraGridColumn20.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        CType(UltraGridColumn20.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(UltraGridColumn20.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = "Naziv tip IRA"
        UltraGridColumn20.Width = 421
        UltraGridColumn20.Format = ""
        UltraGridColumn20.CellAppearance = Appearance20
        Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        CType(Band0.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.FontData.SizeInPoints = 9!
        CType(Band0.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.FontData.Name = "Tahoma"
        CType(Band0.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        CType(Band0.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Band0.Columns.Add(UltraGridColumn1)
        Band0.Columns.Add(UltraGridColumn2)
        Band0.Columns.Add(UltraGridColumn3)
        Band0.Columns.Add(UltraGridColumn4)
        Band0.Columns.Add(UltraGridColumn5)
        Band0.Columns.Add(UltraGridColumn6)
        Band0.Columns.Add(UltraGridColumn7)
        Band0.Columns.Add(UltraGridColumn8)
        Band0.Columns.Add(UltraGridColumn9)
        Band0.Columns.Add(UltraGridColumn10)
        Band0.Columns.Add(UltraGridColumn11)
        Band0.Columns.Add(UltraGridColumn12)
        Band0.Columns.Add(UltraGridColumn13)
        Band0.Columns.Add(UltraGridColumn14)
        Band0.Columns.Add(UltraGridColumn15)
        Band0.Columns.Add(UltraGridColumn16)
        Band0.Columns.Add(UltraGridColumn17)
        Band0.Columns.Add(UltraGridColumn18)
        Band0.Columns.Add(UltraGridColumn19)
        Band0.Columns.Add(UltraGridColumn20)
        Me.IRASPRANCADataGrid1.Visible = True
        Me.IRASPRANCADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IRASPRANCADataGrid1.Name = "IRASPRANCADataGrid1"
        Me.IRASPRANCADataGrid1.Tag = "IRASPRANCA"
        Me.IRASPRANCADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.IRASPRANCADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IRASPRANCADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.IRASPRANCADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.IRASPRANCADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.IRASPRANCADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.IRASPRANCADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IRASPRANCADataGrid1.FillAtStartup = False
        Me.IRASPRANCADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.IRASPRANCADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.IRASPRANCADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.IRASPRANCADataGrid1.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.IRASPRANCADataGrid1})
        Me.Name = "IRASPRANCAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.IRASPRANCAUserDataGrid_Load
        CType(Me.IRASPRANCADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
