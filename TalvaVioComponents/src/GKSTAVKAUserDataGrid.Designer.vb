Partial Public Class GKSTAVKAUserDataGrid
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

    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Internaly used Infragistics datagrid
    ''' </summary>
    Private GKSTAVKADataGrid1 As TalvaVio.Components.GKSTAVKADataGrid

    Private Sub InitializeComponent()
        Me.GKSTAVKADataGrid1 = New TalvaVio.Components.GKSTAVKADataGrid
        CType(Me.GKSTAVKADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim GKSTAVKA_Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("GKSTAVKA", -1)
        Dim IDGKSTAVKA_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGKSTAVKA")
        Dim IDAKTIVNOST_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDAKTIVNOST")
        Dim SKRACENIDOKUMENT_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKRACENIDOKUMENT")
        Dim DATUMDOKUMENTA_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMDOKUMENTA")
        Dim BROJDOKUMENTA_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJDOKUMENTA")
        Dim BROJSTAVKE_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJSTAVKE")
        Dim IDDOKUMENT_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOKUMENT")
        Dim NAZIVDOKUMENT_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDOKUMENT")
        Dim IDMJESTOTROSKA_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMJESTOTROSKA")
        Dim NAZIVMJESTOTROSKA_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVMJESTOTROSKA")
        Dim IDORGJED_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGJED")
        Dim NAZIVORGJED_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVORGJED")
        Dim IDKONTO_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTO")
        Dim NAZIVKONTO_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVKONTO")
        Dim NAZIVAKTIVNOST_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVAKTIVNOST")
        Dim OPIS_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPIS")
        Dim duguje_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("duguje")
        Dim POTRAZUJE_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTRAZUJE")
        Dim DATUMPRIJAVE_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRIJAVE")
        Dim IDPARTNER_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPARTNER")
        Dim NAZIVPARTNER_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPARTNER")
        Dim ZATVORENIIZNOS_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZATVORENIIZNOS")
        Dim DATUMDVO_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMDVO")
        Dim DATUMVALUTE_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMVALUTE")
        Dim Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("statusgk")
        Dim Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORIGINALNIDOKUMENT")
        Dim Column3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINA")
        Me.SuspendLayout()
        '
        'GKSTAVKADataGrid1
        '
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDGKSTAVKA_Col.CellAppearance = Appearance9
        IDGKSTAVKA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDGKSTAVKA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDGKSTAVKA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDGKSTAVKA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDGKSTAVKA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDGKSTAVKA_Col.Header.Caption = "IDGKSTAVKA"
        IDGKSTAVKA_Col.Width = 71
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        IDGKSTAVKA_Col.MaskInput = "{LOC}-nnnnn"
        IDGKSTAVKA_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDGKSTAVKA_Col.Format = ""
        IDGKSTAVKA_Col.Hidden = True
        '
        'IDAKTIVNOST_Col
        '
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDAKTIVNOST_Col.CellAppearance = Appearance8
        IDAKTIVNOST_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDAKTIVNOST_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDAKTIVNOST_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDAKTIVNOST_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDAKTIVNOST_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDAKTIVNOST_Col.Header.Caption = "Šifra aktivnosti"
        IDAKTIVNOST_Col.Width = 107
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        IDAKTIVNOST_Col.MaskInput = "{LOC}-nnnnnn"
        IDAKTIVNOST_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDAKTIVNOST_Col.Format = ""
        '
        'SKRACENIDOKUMENT_Col
        '
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        SKRACENIDOKUMENT_Col.CellAppearance = Appearance21
        SKRACENIDOKUMENT_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        SKRACENIDOKUMENT_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SKRACENIDOKUMENT_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        SKRACENIDOKUMENT_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        SKRACENIDOKUMENT_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        SKRACENIDOKUMENT_Col.Header.Caption = "Skraćeni naziv"
        SKRACENIDOKUMENT_Col.Width = 162
        SKRACENIDOKUMENT_Col.Format = ""
        '
        'DATUMDOKUMENTA_Col
        '
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        DATUMDOKUMENTA_Col.CellAppearance = Appearance12
        DATUMDOKUMENTA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMDOKUMENTA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        DATUMDOKUMENTA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        DATUMDOKUMENTA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        DATUMDOKUMENTA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        DATUMDOKUMENTA_Col.Header.Caption = "DATUMDOKUMENTA"
        DATUMDOKUMENTA_Col.Width = 151
        DATUMDOKUMENTA_Col.Format = "d"
        '
        'BROJDOKUMENTA_Col
        '
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        BROJDOKUMENTA_Col.CellAppearance = Appearance10
        BROJDOKUMENTA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        BROJDOKUMENTA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        BROJDOKUMENTA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        BROJDOKUMENTA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BROJDOKUMENTA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        BROJDOKUMENTA_Col.Header.Caption = "BROJDOKUMENTA"
        BROJDOKUMENTA_Col.Width = 89
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        BROJDOKUMENTA_Col.MaskInput = "{LOC}-nnnnnn"
        BROJDOKUMENTA_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        BROJDOKUMENTA_Col.Format = ""
        '
        'BROJSTAVKE_Col
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        BROJSTAVKE_Col.CellAppearance = Appearance11
        BROJSTAVKE_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        BROJSTAVKE_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        BROJSTAVKE_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        BROJSTAVKE_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        BROJSTAVKE_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        BROJSTAVKE_Col.Header.Caption = "BROJSTAVKE"
        BROJSTAVKE_Col.Width = 71
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        BROJSTAVKE_Col.MaskInput = "{LOC}-nnnnnn"
        BROJSTAVKE_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        BROJSTAVKE_Col.Format = ""
        '
        'IDDOKUMENT_Col
        '
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDDOKUMENT_Col.CellAppearance = Appearance13
        IDDOKUMENT_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDDOKUMENT_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDDOKUMENT_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDDOKUMENT_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDDOKUMENT_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDDOKUMENT_Col.Header.Caption = "Šifra dokumenta"
        IDDOKUMENT_Col.Width = 101
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        IDDOKUMENT_Col.MaskInput = "{LOC}-nnnnnn"
        IDDOKUMENT_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDDOKUMENT_Col.Format = ""
        '
        'NAZIVDOKUMENT_Col
        '
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVDOKUMENT_Col.CellAppearance = Appearance19
        NAZIVDOKUMENT_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVDOKUMENT_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVDOKUMENT_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVDOKUMENT_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVDOKUMENT_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        NAZIVDOKUMENT_Col.Header.Caption = "Naziv dokumenta"
        NAZIVDOKUMENT_Col.Width = 421
        NAZIVDOKUMENT_Col.Format = ""
        '
        'IDMJESTOTROSKA_Col
        '
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDMJESTOTROSKA_Col.CellAppearance = Appearance15
        IDMJESTOTROSKA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDMJESTOTROSKA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDMJESTOTROSKA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDMJESTOTROSKA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDMJESTOTROSKA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDMJESTOTROSKA_Col.Header.Caption = "Šifra MT"
        IDMJESTOTROSKA_Col.Width = 59
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        IDMJESTOTROSKA_Col.MaskInput = "{LOC}-nnnnnn"
        IDMJESTOTROSKA_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDMJESTOTROSKA_Col.Format = ""
        '
        'NAZIVMJESTOTROSKA_Col
        '
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVMJESTOTROSKA_Col.CellAppearance = Appearance20
        NAZIVMJESTOTROSKA_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVMJESTOTROSKA_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVMJESTOTROSKA_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVMJESTOTROSKA_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVMJESTOTROSKA_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        NAZIVMJESTOTROSKA_Col.Header.Caption = "Naziv MT"
        NAZIVMJESTOTROSKA_Col.Width = 421
        NAZIVMJESTOTROSKA_Col.Format = ""
        '
        'IDORGJED_Col
        '
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDORGJED_Col.CellAppearance = Appearance17
        IDORGJED_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDORGJED_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDORGJED_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDORGJED_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDORGJED_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDORGJED_Col.Header.Caption = "Šifra OJ"
        IDORGJED_Col.Width = 59
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        IDORGJED_Col.MaskInput = "{LOC}-nnnnnnn"
        IDORGJED_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDORGJED_Col.Format = ""
        '
        'NAZIVORGJED_Col
        '
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVORGJED_Col.CellAppearance = Appearance18
        NAZIVORGJED_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVORGJED_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVORGJED_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVORGJED_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVORGJED_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        NAZIVORGJED_Col.Header.Caption = "Naziv OJ"
        NAZIVORGJED_Col.Width = 421
        NAZIVORGJED_Col.Format = ""
        '
        'IDKONTO_Col
        '
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDKONTO_Col.CellAppearance = Appearance14
        IDKONTO_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDKONTO_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDKONTO_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDKONTO_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDKONTO_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDKONTO_Col.Header.Caption = "Konto"
        IDKONTO_Col.Width = 151
        IDKONTO_Col.Format = ""
        '
        'NAZIVKONTO_Col
        '
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVKONTO_Col.CellAppearance = Appearance22
        NAZIVKONTO_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVKONTO_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVKONTO_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVKONTO_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVKONTO_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        NAZIVKONTO_Col.Header.Caption = "Naziv konta"
        NAZIVKONTO_Col.Width = 421
        NAZIVKONTO_Col.Format = ""
        '
        'NAZIVAKTIVNOST_Col
        '
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVAKTIVNOST_Col.CellAppearance = Appearance16
        NAZIVAKTIVNOST_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVAKTIVNOST_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVAKTIVNOST_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVAKTIVNOST_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVAKTIVNOST_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        NAZIVAKTIVNOST_Col.Header.Caption = "Naziv aktivnosti"
        NAZIVAKTIVNOST_Col.Width = 421
        NAZIVAKTIVNOST_Col.Format = ""
        '
        'OPIS_Col
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        OPIS_Col.CellAppearance = Appearance7
        OPIS_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        OPIS_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OPIS_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        OPIS_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        OPIS_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        OPIS_Col.Header.Caption = "OPIS"
        OPIS_Col.Width = 421
        OPIS_Col.Format = ""
        '
        'duguje_Col
        '
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        duguje_Col.CellAppearance = Appearance23
        duguje_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        duguje_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        duguje_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        duguje_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        duguje_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        duguje_Col.Header.Caption = "duguje"
        duguje_Col.Width = 62
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Right
        duguje_Col.MaskInput = "{LOC}-nnnnnn.nn"
        duguje_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        duguje_Col.Format = "#,##0.00"
        '
        'POTRAZUJE_Col
        '
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        POTRAZUJE_Col.CellAppearance = Appearance24
        POTRAZUJE_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        POTRAZUJE_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        POTRAZUJE_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        POTRAZUJE_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        POTRAZUJE_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        POTRAZUJE_Col.Header.Caption = "POTRAZUJE"
        POTRAZUJE_Col.Width = 68
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Right
        POTRAZUJE_Col.MaskInput = "{LOC}-nnnnnn.nn"
        POTRAZUJE_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        POTRAZUJE_Col.Format = "#,##0.00"
        '
        'DATUMPRIJAVE_Col
        '
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        DATUMPRIJAVE_Col.CellAppearance = Appearance25
        DATUMPRIJAVE_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMPRIJAVE_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        DATUMPRIJAVE_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        DATUMPRIJAVE_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        DATUMPRIJAVE_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        DATUMPRIJAVE_Col.Header.Caption = "DATUMPRIJAVE"
        DATUMPRIJAVE_Col.Width = 83
        Appearance25.TextHAlign = Infragistics.Win.HAlign.Right
        DATUMPRIJAVE_Col.MaskInput = "{LOC}-nnnnn"
        DATUMPRIJAVE_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        DATUMPRIJAVE_Col.Format = ""
        '
        'IDPARTNER_Col
        '
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDPARTNER_Col.CellAppearance = Appearance26
        IDPARTNER_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        IDPARTNER_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDPARTNER_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDPARTNER_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDPARTNER_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        IDPARTNER_Col.Header.Caption = "Šifra partnera"
        IDPARTNER_Col.Width = 95
        Appearance26.TextHAlign = Infragistics.Win.HAlign.Right
        IDPARTNER_Col.MaskInput = "{LOC}-nnnnnnnnn"
        IDPARTNER_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDPARTNER_Col.Format = ""
        '
        'NAZIVPARTNER_Col
        '
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVPARTNER_Col.CellAppearance = Appearance27
        NAZIVPARTNER_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        NAZIVPARTNER_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVPARTNER_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVPARTNER_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVPARTNER_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        NAZIVPARTNER_Col.Header.Caption = "Naziv partnera"
        NAZIVPARTNER_Col.Width = 421
        NAZIVPARTNER_Col.Format = ""
        '
        'ZATVORENIIZNOS_Col
        '
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance28.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        ZATVORENIIZNOS_Col.CellAppearance = Appearance28
        ZATVORENIIZNOS_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ZATVORENIIZNOS_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ZATVORENIIZNOS_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        ZATVORENIIZNOS_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        ZATVORENIIZNOS_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        ZATVORENIIZNOS_Col.Header.Caption = "ZATVORENIIZNOS"
        ZATVORENIIZNOS_Col.Width = 98
        Appearance28.TextHAlign = Infragistics.Win.HAlign.Right
        ZATVORENIIZNOS_Col.MaskInput = "{LOC}-nnnnnn.nn"
        ZATVORENIIZNOS_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ZATVORENIIZNOS_Col.Format = "#,##0.00"
        '
        'DATUMDVO_Col
        '
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        DATUMDVO_Col.CellAppearance = Appearance29
        DATUMDVO_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMDVO_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        DATUMDVO_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        DATUMDVO_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        DATUMDVO_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        DATUMDVO_Col.Header.Caption = "DATUMDVO"
        DATUMDVO_Col.Width = 130
        DATUMDVO_Col.Format = "d"
        '
        'DATUMVALUTE_Col
        '
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        DATUMVALUTE_Col.CellAppearance = Appearance30
        DATUMVALUTE_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DATUMVALUTE_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        DATUMVALUTE_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        DATUMVALUTE_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        DATUMVALUTE_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        DATUMVALUTE_Col.Header.Caption = "DATUMVALUTE"
        DATUMVALUTE_Col.Width = 130
        DATUMVALUTE_Col.Format = "d"
        '
        'Column1
        '
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance31.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Column1.CellAppearance = Appearance31
        Column1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        Column1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Column1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Column1.Header.Caption = "statusgk"
        Column1.Width = 89
        Column1.Format = ""
        '
        'Column2
        '
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance32.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Column2.CellAppearance = Appearance32
        Column2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        Column2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Column2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Column2.Header.Caption = "ORIGINALNIDOKUMENT"
        Column2.Width = 421
        Column2.Format = ""
        '
        'Column3
        '
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance33.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Column3.CellAppearance = Appearance33
        Column3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        Column3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Column3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Column3.Header.Caption = "GODINA"
        Column3.Width = 68
        Column3.Format = ""
        '
        'GKSTAVKA_Band0
        '
        GKSTAVKA_Band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        GKSTAVKA_Band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        GKSTAVKA_Band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        GKSTAVKA_Band0.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        GKSTAVKA_Band0.Header.Appearance.FontData.SizeInPoints = 9.0!
        GKSTAVKA_Band0.Header.Appearance.FontData.Name = "Tahoma"
        GKSTAVKA_Band0.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        GKSTAVKA_Band0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        GKSTAVKA_Band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        GKSTAVKA_Band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        GKSTAVKA_Band0.Columns.Add(IDGKSTAVKA_Col)
        GKSTAVKA_Band0.Columns.Add(IDAKTIVNOST_Col)
        GKSTAVKA_Band0.Columns.Add(SKRACENIDOKUMENT_Col)
        GKSTAVKA_Band0.Columns.Add(DATUMDOKUMENTA_Col)
        GKSTAVKA_Band0.Columns.Add(BROJDOKUMENTA_Col)
        GKSTAVKA_Band0.Columns.Add(BROJSTAVKE_Col)
        GKSTAVKA_Band0.Columns.Add(IDDOKUMENT_Col)
        GKSTAVKA_Band0.Columns.Add(NAZIVDOKUMENT_Col)
        GKSTAVKA_Band0.Columns.Add(IDMJESTOTROSKA_Col)
        GKSTAVKA_Band0.Columns.Add(NAZIVMJESTOTROSKA_Col)
        GKSTAVKA_Band0.Columns.Add(IDORGJED_Col)
        GKSTAVKA_Band0.Columns.Add(NAZIVORGJED_Col)
        GKSTAVKA_Band0.Columns.Add(IDKONTO_Col)
        GKSTAVKA_Band0.Columns.Add(NAZIVKONTO_Col)
        GKSTAVKA_Band0.Columns.Add(NAZIVAKTIVNOST_Col)
        GKSTAVKA_Band0.Columns.Add(OPIS_Col)
        GKSTAVKA_Band0.Columns.Add(duguje_Col)
        GKSTAVKA_Band0.Columns.Add(POTRAZUJE_Col)
        GKSTAVKA_Band0.Columns.Add(DATUMPRIJAVE_Col)
        GKSTAVKA_Band0.Columns.Add(IDPARTNER_Col)
        GKSTAVKA_Band0.Columns.Add(NAZIVPARTNER_Col)
        GKSTAVKA_Band0.Columns.Add(ZATVORENIIZNOS_Col)
        GKSTAVKA_Band0.Columns.Add(DATUMDVO_Col)
        GKSTAVKA_Band0.Columns.Add(DATUMVALUTE_Col)
        GKSTAVKA_Band0.Columns.Add(Column1)
        GKSTAVKA_Band0.Columns.Add(Column2)
        GKSTAVKA_Band0.Columns.Add(Column3)
        Me.GKSTAVKADataGrid1.Visible = True
        Me.GKSTAVKADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.GKSTAVKADataGrid1.Name = "GKSTAVKADataGrid1"
        Me.GKSTAVKADataGrid1.Tag = "GKSTAVKA"
        Me.GKSTAVKADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.GKSTAVKADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GKSTAVKADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GKSTAVKADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GKSTAVKADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.GKSTAVKADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GKSTAVKADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GKSTAVKADataGrid1.FillAtStartup = False
        Me.GKSTAVKADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GKSTAVKADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GKSTAVKADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.GKSTAVKADataGrid1.DisplayLayout.BandsSerializer.Add(GKSTAVKA_Band0)
        '
        'GKSTAVKAUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GKSTAVKADataGrid1})
        Me.Name = "GKSTAVKAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.GKSTAVKAUserDataGrid_Load
        CType(Me.GKSTAVKADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
