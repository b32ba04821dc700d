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
        Dim AUTORInsert_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDAKTIVNOST")
        Dim AUTORVrste_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKRACENIDOKUMENT")
        Dim AUTORFunkcije_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMDOKUMENTA")
        Dim AUTORJedinice_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJDOKUMENTA")
        Dim AUTORDatumValuta As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJSTAVKE")
        Dim AUTORDatum_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOKUMENT")
        Dim AUTOROpisAktivnosti_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDOKUMENT")
        Dim AUTORNazivAktivnosti_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMJESTOTROSKA")
        Dim AUTORNalogodavac_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVMJESTOTROSKA")
        Dim AUTORNazivMT_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGJED")
        Dim AUTORKonto_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVORGJED")
        Dim AUTORNazivKonto_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTO")
        Dim AUTORDonator_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVKONTO")
        Dim AUTORSifraPartnera_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVAKTIVNOST")
        Dim AUTORNazivPartnera_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPIS")
        Dim AUTORSifraProjekta_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("duguje")
        Dim AUTORNazivProjekta_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTRAZUJE")
        Dim AUTORPlan_Col As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRIJAVE")
        Dim AUTORSrednjeVrijeme As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPARTNER")
        Dim AUTOREfektivnoVrijeme As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPARTNER")
        Dim AUTORSifra As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZATVORENIIZNOS")
        Dim AUTORSifraOJ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMDVO")
        Dim AUTORNaziv As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMVALUTE")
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
        'AUTORInsert_Col
        '
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORInsert_Col.CellAppearance = Appearance8
        AUTORInsert_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORInsert_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORInsert_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORInsert_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORInsert_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORInsert_Col.Header.Caption = "Šifra aktivnosti"
        AUTORInsert_Col.Width = 107
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORInsert_Col.MaskInput = "{LOC}-nnnnnn"
        AUTORInsert_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORInsert_Col.Format = ""
        '
        'AUTORVrste_Col
        '
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORVrste_Col.CellAppearance = Appearance21
        AUTORVrste_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORVrste_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORVrste_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORVrste_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORVrste_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORVrste_Col.Header.Caption = "Skraćeni naziv"
        AUTORVrste_Col.Width = 162
        AUTORVrste_Col.Format = ""
        '
        'AUTORFunkcije_Col
        '
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORFunkcije_Col.CellAppearance = Appearance12
        AUTORFunkcije_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORFunkcije_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORFunkcije_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORFunkcije_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORFunkcije_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORFunkcije_Col.Header.Caption = "DATUMDOKUMENTA"
        AUTORFunkcije_Col.Width = 151
        AUTORFunkcije_Col.Format = "d"
        '
        'AUTORJedinice_Col
        '
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORJedinice_Col.CellAppearance = Appearance10
        AUTORJedinice_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORJedinice_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORJedinice_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORJedinice_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORJedinice_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORJedinice_Col.Header.Caption = "BROJDOKUMENTA"
        AUTORJedinice_Col.Width = 89
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORJedinice_Col.MaskInput = "{LOC}-nnnnnn"
        AUTORJedinice_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORJedinice_Col.Format = ""
        '
        'AUTORDatumValuta
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORDatumValuta.CellAppearance = Appearance11
        AUTORDatumValuta.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORDatumValuta.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORDatumValuta.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORDatumValuta.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORDatumValuta.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORDatumValuta.Header.Caption = "BROJSTAVKE"
        AUTORDatumValuta.Width = 71
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORDatumValuta.MaskInput = "{LOC}-nnnnnn"
        AUTORDatumValuta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORDatumValuta.Format = ""
        '
        'AUTORDatum_Col
        '
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORDatum_Col.CellAppearance = Appearance13
        AUTORDatum_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORDatum_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORDatum_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORDatum_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORDatum_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORDatum_Col.Header.Caption = "Šifra dokumenta"
        AUTORDatum_Col.Width = 101
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORDatum_Col.MaskInput = "{LOC}-nnnnnn"
        AUTORDatum_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORDatum_Col.Format = ""
        '
        'AUTOROpisAktivnosti_Col
        '
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTOROpisAktivnosti_Col.CellAppearance = Appearance19
        AUTOROpisAktivnosti_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTOROpisAktivnosti_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTOROpisAktivnosti_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTOROpisAktivnosti_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTOROpisAktivnosti_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTOROpisAktivnosti_Col.Header.Caption = "Naziv dokumenta"
        AUTOROpisAktivnosti_Col.Width = 421
        AUTOROpisAktivnosti_Col.Format = ""
        '
        'AUTORNazivAktivnosti_Col
        '
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNazivAktivnosti_Col.CellAppearance = Appearance15
        AUTORNazivAktivnosti_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNazivAktivnosti_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNazivAktivnosti_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNazivAktivnosti_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNazivAktivnosti_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNazivAktivnosti_Col.Header.Caption = "Šifra MT"
        AUTORNazivAktivnosti_Col.Width = 59
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORNazivAktivnosti_Col.MaskInput = "{LOC}-nnnnnn"
        AUTORNazivAktivnosti_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORNazivAktivnosti_Col.Format = ""
        '
        'AUTORNalogodavac_Col
        '
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNalogodavac_Col.CellAppearance = Appearance20
        AUTORNalogodavac_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNalogodavac_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNalogodavac_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNalogodavac_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNalogodavac_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNalogodavac_Col.Header.Caption = "Naziv MT"
        AUTORNalogodavac_Col.Width = 421
        AUTORNalogodavac_Col.Format = ""
        '
        'AUTORNazivMT_Col
        '
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNazivMT_Col.CellAppearance = Appearance17
        AUTORNazivMT_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNazivMT_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNazivMT_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNazivMT_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNazivMT_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNazivMT_Col.Header.Caption = "Šifra OJ"
        AUTORNazivMT_Col.Width = 59
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORNazivMT_Col.MaskInput = "{LOC}-nnnnnnn"
        AUTORNazivMT_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORNazivMT_Col.Format = ""
        '
        'AUTORKonto_Col
        '
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORKonto_Col.CellAppearance = Appearance18
        AUTORKonto_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORKonto_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORKonto_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORKonto_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORKonto_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORKonto_Col.Header.Caption = "Naziv OJ"
        AUTORKonto_Col.Width = 421
        AUTORKonto_Col.Format = ""
        '
        'AUTORNazivKonto_Col
        '
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNazivKonto_Col.CellAppearance = Appearance14
        AUTORNazivKonto_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNazivKonto_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNazivKonto_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNazivKonto_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNazivKonto_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNazivKonto_Col.Header.Caption = "Konto"
        AUTORNazivKonto_Col.Width = 151
        AUTORNazivKonto_Col.Format = ""
        '
        'AUTORDonator_Col
        '
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORDonator_Col.CellAppearance = Appearance22
        AUTORDonator_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORDonator_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORDonator_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORDonator_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORDonator_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORDonator_Col.Header.Caption = "Naziv konta"
        AUTORDonator_Col.Width = 421
        AUTORDonator_Col.Format = ""
        '
        'AUTORSifraPartnera_Col
        '
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORSifraPartnera_Col.CellAppearance = Appearance16
        AUTORSifraPartnera_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORSifraPartnera_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORSifraPartnera_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORSifraPartnera_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORSifraPartnera_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORSifraPartnera_Col.Header.Caption = "Naziv aktivnosti"
        AUTORSifraPartnera_Col.Width = 421
        AUTORSifraPartnera_Col.Format = ""
        '
        'AUTORNazivPartnera_Col
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNazivPartnera_Col.CellAppearance = Appearance7
        AUTORNazivPartnera_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNazivPartnera_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNazivPartnera_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNazivPartnera_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNazivPartnera_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNazivPartnera_Col.Header.Caption = "OPIS"
        AUTORNazivPartnera_Col.Width = 421
        AUTORNazivPartnera_Col.Format = ""
        '
        'AUTORSifraProjekta_Col
        '
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORSifraProjekta_Col.CellAppearance = Appearance23
        AUTORSifraProjekta_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORSifraProjekta_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORSifraProjekta_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORSifraProjekta_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORSifraProjekta_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORSifraProjekta_Col.Header.Caption = "duguje"
        AUTORSifraProjekta_Col.Width = 62
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORSifraProjekta_Col.MaskInput = "{LOC}-nnnnnn.nn"
        AUTORSifraProjekta_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORSifraProjekta_Col.Format = "#,##0.00"
        '
        'AUTORNazivProjekta_Col
        '
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNazivProjekta_Col.CellAppearance = Appearance24
        AUTORNazivProjekta_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNazivProjekta_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNazivProjekta_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNazivProjekta_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNazivProjekta_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNazivProjekta_Col.Header.Caption = "POTRAZUJE"
        AUTORNazivProjekta_Col.Width = 68
        Appearance24.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORNazivProjekta_Col.MaskInput = "{LOC}-nnnnnn.nn"
        AUTORNazivProjekta_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORNazivProjekta_Col.Format = "#,##0.00"
        '
        'AUTORPlan_Col
        '
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORPlan_Col.CellAppearance = Appearance25
        AUTORPlan_Col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORPlan_Col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORPlan_Col.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORPlan_Col.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORPlan_Col.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORPlan_Col.Header.Caption = "DATUMPRIJAVE"
        AUTORPlan_Col.Width = 83
        Appearance25.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORPlan_Col.MaskInput = "{LOC}-nnnnn"
        AUTORPlan_Col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORPlan_Col.Format = ""
        '
        'AUTORSrednjeVrijeme
        '
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORSrednjeVrijeme.CellAppearance = Appearance26
        AUTORSrednjeVrijeme.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORSrednjeVrijeme.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORSrednjeVrijeme.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORSrednjeVrijeme.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORSrednjeVrijeme.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORSrednjeVrijeme.Header.Caption = "Šifra partnera"
        AUTORSrednjeVrijeme.Width = 95
        Appearance26.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORSrednjeVrijeme.MaskInput = "{LOC}-nnnnnnnnn"
        AUTORSrednjeVrijeme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORSrednjeVrijeme.Format = ""
        '
        'AUTOREfektivnoVrijeme
        '
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTOREfektivnoVrijeme.CellAppearance = Appearance27
        AUTOREfektivnoVrijeme.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTOREfektivnoVrijeme.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTOREfektivnoVrijeme.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTOREfektivnoVrijeme.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTOREfektivnoVrijeme.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTOREfektivnoVrijeme.Header.Caption = "Naziv partnera"
        AUTOREfektivnoVrijeme.Width = 421
        AUTOREfektivnoVrijeme.Format = ""
        '
        'AUTORSifra
        '
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance28.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORSifra.CellAppearance = Appearance28
        AUTORSifra.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORSifra.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORSifra.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORSifra.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORSifra.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORSifra.Header.Caption = "ZATVORENIIZNOS"
        AUTORSifra.Width = 98
        Appearance28.TextHAlign = Infragistics.Win.HAlign.Right
        AUTORSifra.MaskInput = "{LOC}-nnnnnn.nn"
        AUTORSifra.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AUTORSifra.Format = "#,##0.00"
        '
        'AUTORSifraOJ
        '
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORSifraOJ.CellAppearance = Appearance29
        AUTORSifraOJ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORSifraOJ.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORSifraOJ.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORSifraOJ.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORSifraOJ.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORSifraOJ.Header.Caption = "DATUMDVO"
        AUTORSifraOJ.Width = 130
        AUTORSifraOJ.Format = "d"
        '
        'AUTORNaziv
        '
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        AUTORNaziv.CellAppearance = Appearance30
        AUTORNaziv.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        AUTORNaziv.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AUTORNaziv.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        AUTORNaziv.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        AUTORNaziv.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        AUTORNaziv.Header.Caption = "DATUMVALUTE"
        AUTORNaziv.Width = 130
        AUTORNaziv.Format = "d"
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
        GKSTAVKA_Band0.Columns.Add(AUTORInsert_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORVrste_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORFunkcije_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORJedinice_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORDatumValuta)
        GKSTAVKA_Band0.Columns.Add(AUTORDatum_Col)
        GKSTAVKA_Band0.Columns.Add(AUTOROpisAktivnosti_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORNazivAktivnosti_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORNalogodavac_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORNazivMT_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORKonto_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORNazivKonto_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORDonator_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORSifraPartnera_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORNazivPartnera_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORSifraProjekta_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORNazivProjekta_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORPlan_Col)
        GKSTAVKA_Band0.Columns.Add(AUTORSrednjeVrijeme)
        GKSTAVKA_Band0.Columns.Add(AUTOREfektivnoVrijeme)
        GKSTAVKA_Band0.Columns.Add(AUTORSifra)
        GKSTAVKA_Band0.Columns.Add(AUTORSifraOJ)
        GKSTAVKA_Band0.Columns.Add(AUTORNaziv)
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
