Partial Public Class PARTNERUserDataGrid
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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private PARTNERDataGrid1 As TalvaVio.Components.PARTNERDataGrid
    Private Sub InitializeComponent()
        Me.PARTNERDataGrid1 = New TalvaVio.Components.PARTNERDataGrid
        CType(Me.PARTNERDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim PARTNER_PARTNER1_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PARTNER", -1)
        Dim PARTNER_PARTNER1_PARTNER1_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PARTNER_PARTNER1", 0)
        Dim IDPARTNER1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPARTNER")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NAZIVPARTNER1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPARTNER")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim MB1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MB")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OIB1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIB")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnerfax1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnerfax")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnertel1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnertel")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnermjesto1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnermjesto")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnerulica1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnerulica")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnerwww1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnerwww")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnerziro11_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnerziro1")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnerziro21_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnerziro2")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim zakonskipredstavnikpartnera1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("zakonskipredstavnikpartnera")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim kontaktosobapartnera1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kontaktosobapartnera")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim partnernapomena1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("partnernapomena")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim IDTIPPARTNERA1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPPARTNERA")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NAZIVTIPPARTNERA1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPPARTNERA")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RacunPostom1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RacunPostom")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim IDPARTNER1_Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPARTNER")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim IDADRESA1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDADRESA")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ADRESAULICA1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRESAULICA")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ADRESAMJESTO1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRESAMJESTO")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SALJI1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SALJI")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'Appearance4
        '
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDPARTNER1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDPARTNER1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDPARTNER1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDPARTNER1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDPARTNER1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDPARTNER1_Column.Header.Caption = "Šifra partnera"
        IDPARTNER1_Column.Width = 95
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        IDPARTNER1_Column.MaskInput = "{LOC}-nnnnnnnnn"
        IDPARTNER1_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDPARTNER1_Column.Format = ""
        IDPARTNER1_Column.CellAppearance = Appearance4
        '
        'Appearance5
        '
        Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVPARTNER1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NAZIVPARTNER1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVPARTNER1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVPARTNER1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVPARTNER1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        NAZIVPARTNER1_Column.Header.Caption = "Naziv partnera"
        NAZIVPARTNER1_Column.Width = 421
        NAZIVPARTNER1_Column.Format = ""
        NAZIVPARTNER1_Column.CellAppearance = Appearance5
        '
        'Appearance6
        '
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        MB1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        MB1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        MB1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        MB1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        MB1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        MB1_Column.Header.Caption = "Porezni broj:"
        MB1_Column.Width = 141
        MB1_Column.Format = ""
        MB1_Column.CellAppearance = Appearance6
        '
        'Appearance7
        '
        Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        OIB1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OIB1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OIB1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        OIB1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        OIB1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        OIB1_Column.Header.Caption = "Porezni broj:"
        OIB1_Column.Width = 141
        OIB1_Column.Format = ""
        OIB1_Column.CellAppearance = Appearance7
        '
        'Appearance8
        '
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnerfax1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnerfax1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnerfax1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnerfax1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnerfax1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnerfax1_Column.Header.Caption = "Fax"
        partnerfax1_Column.Width = 213
        partnerfax1_Column.Format = ""
        partnerfax1_Column.CellAppearance = Appearance8
        '
        'Appearance9
        '
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnertel1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnertel1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnertel1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnertel1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnertel1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnertel1_Column.Header.Caption = "Telefon"
        partnertel1_Column.Width = 213
        partnertel1_Column.Format = ""
        partnertel1_Column.CellAppearance = Appearance9
        '
        'Appearance10
        '
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnermjesto1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnermjesto1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnermjesto1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnermjesto1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnermjesto1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnermjesto1_Column.Header.Caption = "Mjesto"
        partnermjesto1_Column.Width = 421
        partnermjesto1_Column.Format = ""
        partnermjesto1_Column.CellAppearance = Appearance10
        '
        'Appearance11
        '
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnerulica1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnerulica1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnerulica1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnerulica1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnerulica1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnerulica1_Column.Header.Caption = "Ulica i broj"
        partnerulica1_Column.Width = 421
        partnerulica1_Column.Format = ""
        partnerulica1_Column.CellAppearance = Appearance11
        '
        'Appearance12
        '
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnerwww1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnerwww1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnerwww1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnerwww1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnerwww1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnerwww1_Column.Header.Caption = "Web"
        partnerwww1_Column.Width = 421
        partnerwww1_Column.Format = ""
        partnerwww1_Column.CellAppearance = Appearance12
        '
        'Appearance13
        '
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnerziro11_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnerziro11_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnerziro11_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnerziro11_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnerziro11_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnerziro11_Column.Header.Caption = "Žiro račun (1)"
        partnerziro11_Column.Width = 193
        partnerziro11_Column.Format = ""
        partnerziro11_Column.CellAppearance = Appearance13
        '
        'Appearance14
        '
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnerziro21_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnerziro21_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnerziro21_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnerziro21_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnerziro21_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnerziro21_Column.Header.Caption = "Žiro račun (2)"
        partnerziro21_Column.Width = 193
        partnerziro21_Column.Format = ""
        partnerziro21_Column.CellAppearance = Appearance14
        '
        'Appearance15
        '
        With zakonskipredstavnikpartnera1_Column
            .Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
            .Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
            .Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
            Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
            .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            .Header.Caption = "Zakonski predstavnik"
            .Width = 421
            .Format = ""
            .CellAppearance = Appearance15
        End With
        '
        'Appearance16
        '
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        kontaktosobapartnera1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        kontaktosobapartnera1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        kontaktosobapartnera1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        kontaktosobapartnera1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        kontaktosobapartnera1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        kontaktosobapartnera1_Column.Header.Caption = "Kontakt osoba"
        kontaktosobapartnera1_Column.Width = 421
        kontaktosobapartnera1_Column.Format = ""
        kontaktosobapartnera1_Column.CellAppearance = Appearance16
        '
        'Appearance17
        '
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        partnernapomena1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        partnernapomena1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        partnernapomena1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        partnernapomena1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        partnernapomena1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        partnernapomena1_Column.Header.Caption = "Napomena"
        partnernapomena1_Column.Width = 421
        partnernapomena1_Column.Format = ""
        partnernapomena1_Column.CellAppearance = Appearance17
        '
        'Appearance18
        '
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDTIPPARTNERA1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDTIPPARTNERA1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDTIPPARTNERA1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDTIPPARTNERA1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDTIPPARTNERA1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDTIPPARTNERA1_Column.Header.Caption = "Tip partnera"
        IDTIPPARTNERA1_Column.Width = 83
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        IDTIPPARTNERA1_Column.MaskInput = "{LOC}-nnnnnn"
        IDTIPPARTNERA1_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDTIPPARTNERA1_Column.Format = ""
        IDTIPPARTNERA1_Column.CellAppearance = Appearance18
        '
        'Appearance19
        '
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        NAZIVTIPPARTNERA1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        NAZIVTIPPARTNERA1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        NAZIVTIPPARTNERA1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        NAZIVTIPPARTNERA1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        NAZIVTIPPARTNERA1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        NAZIVTIPPARTNERA1_Column.Header.Caption = "Naziv tipa partnera"
        NAZIVTIPPARTNERA1_Column.Width = 421
        NAZIVTIPPARTNERA1_Column.Format = ""
        NAZIVTIPPARTNERA1_Column.CellAppearance = Appearance19
        '
        'Appearance60
        '
        Appearance60.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        RacunPostom1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        RacunPostom1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        RacunPostom1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        RacunPostom1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        RacunPostom1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        RacunPostom1_Column.Header.Caption = "Racun Postom"
        RacunPostom1_Column.Width = 130
        RacunPostom1_Column.Format = ""
        RacunPostom1_Column.CellAppearance = Appearance60
        '
        'Appearance20
        '
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDPARTNER1_Column1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDPARTNER1_Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDPARTNER1_Column1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDPARTNER1_Column1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDPARTNER1_Column1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDPARTNER1_Column1.Header.Caption = "Šifra partnera"
        IDPARTNER1_Column1.Width = 95
        Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
        IDPARTNER1_Column1.MaskInput = "{LOC}-nnnnnnnnn"
        IDPARTNER1_Column1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDPARTNER1_Column1.Format = ""
        IDPARTNER1_Column1.CellAppearance = Appearance20
        IDPARTNER1_Column1.Hidden = True
        '
        'Appearance21
        '
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        IDADRESA1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        IDADRESA1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        IDADRESA1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        IDADRESA1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        IDADRESA1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        IDADRESA1_Column.Header.Caption = "IDADRESA"
        IDADRESA1_Column.Width = 59
        Appearance21.TextHAlign = Infragistics.Win.HAlign.Right
        IDADRESA1_Column.MaskInput = "{LOC}-nnnnn"
        IDADRESA1_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        IDADRESA1_Column.Format = ""
        IDADRESA1_Column.CellAppearance = Appearance21
        '
        'Appearance22
        '
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        ADRESAULICA1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ADRESAULICA1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ADRESAULICA1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        ADRESAULICA1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        ADRESAULICA1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        ADRESAULICA1_Column.Header.Caption = "ADRESAULICA"
        ADRESAULICA1_Column.Width = 421
        ADRESAULICA1_Column.Format = ""
        ADRESAULICA1_Column.CellAppearance = Appearance22
        '
        'Appearance23
        '
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        ADRESAMJESTO1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ADRESAMJESTO1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ADRESAMJESTO1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        ADRESAMJESTO1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        ADRESAMJESTO1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        ADRESAMJESTO1_Column.Header.Caption = "ADRESAMJESTO"
        ADRESAMJESTO1_Column.Width = 421
        ADRESAMJESTO1_Column.Format = ""
        ADRESAMJESTO1_Column.CellAppearance = Appearance23
        '
        'Appearance24
        '
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        SALJI1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SALJI1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SALJI1_Column.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        SALJI1_Column.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        SALJI1_Column.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        SALJI1_Column.Header.Caption = "SALJI"
        SALJI1_Column.Width = 58
        SALJI1_Column.Format = ""
        SALJI1_Column.CellAppearance = Appearance24
        '
        'PARTNER_PARTNER1_PARTNER1_Band
        '
        PARTNER_PARTNER1_PARTNER1_Band.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        PARTNER_PARTNER1_PARTNER1_Band.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        PARTNER_PARTNER1_PARTNER1_Band.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PARTNER_PARTNER1_PARTNER1_Band.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        PARTNER_PARTNER1_PARTNER1_Band.Header.Appearance.FontData.SizeInPoints = 9.0!
        PARTNER_PARTNER1_PARTNER1_Band.Header.Appearance.FontData.Name = "Tahoma"
        PARTNER_PARTNER1_PARTNER1_Band.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        PARTNER_PARTNER1_PARTNER1_Band.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PARTNER_PARTNER1_PARTNER1_Band.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        PARTNER_PARTNER1_PARTNER1_Band.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PARTNER_PARTNER1_PARTNER1_Band.Columns.Add(IDPARTNER1_Column1)
        PARTNER_PARTNER1_PARTNER1_Band.Columns.Add(IDADRESA1_Column)
        PARTNER_PARTNER1_PARTNER1_Band.Columns.Add(ADRESAULICA1_Column)
        PARTNER_PARTNER1_PARTNER1_Band.Columns.Add(ADRESAMJESTO1_Column)
        PARTNER_PARTNER1_PARTNER1_Band.Columns.Add(SALJI1_Column)
        '
        'PARTNER_PARTNER1_Band
        '
        PARTNER_PARTNER1_Band.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        PARTNER_PARTNER1_Band.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        PARTNER_PARTNER1_Band.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PARTNER_PARTNER1_Band.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        PARTNER_PARTNER1_Band.Header.Appearance.FontData.SizeInPoints = 9.0!
        PARTNER_PARTNER1_Band.Header.Appearance.FontData.Name = "Tahoma"
        PARTNER_PARTNER1_Band.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        PARTNER_PARTNER1_Band.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PARTNER_PARTNER1_Band.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        PARTNER_PARTNER1_Band.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        PARTNER_PARTNER1_Band.Columns.Add(IDPARTNER1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(NAZIVPARTNER1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(MB1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(OIB1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnerfax1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnertel1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnermjesto1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnerulica1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnerwww1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnerziro11_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnerziro21_Column)
        PARTNER_PARTNER1_Band.Columns.Add(zakonskipredstavnikpartnera1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(kontaktosobapartnera1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(partnernapomena1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(IDTIPPARTNERA1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(NAZIVTIPPARTNERA1_Column)
        PARTNER_PARTNER1_Band.Columns.Add(RacunPostom1_Column)
        '
        'PARTNERDataGrid1
        '
        Me.PARTNERDataGrid1.Visible = True
        Me.PARTNERDataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.PARTNERDataGrid1.Name = "PARTNERDataGrid1"
        Me.PARTNERDataGrid1.Tag = "PARTNER"
        Me.PARTNERDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.PARTNERDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PARTNERDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PARTNERDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PARTNERDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.PARTNERDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PARTNERDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PARTNERDataGrid1.FillAtStartup = False
        Me.PARTNERDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.PARTNERDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PARTNERDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.PARTNERDataGrid1.DisplayLayout.BandsSerializer.Add(PARTNER_PARTNER1_Band)
        Me.PARTNERDataGrid1.DisplayLayout.BandsSerializer.Add(PARTNER_PARTNER1_PARTNER1_Band)
        '
        'PARTNERUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PARTNERDataGrid1})
        Me.Name = "PARTNERUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.PARTNERUserDataGrid_Load
        CType(Me.PARTNERDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
