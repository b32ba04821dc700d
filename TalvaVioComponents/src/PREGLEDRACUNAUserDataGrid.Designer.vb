Partial Class PREGLEDRACUNAUserDataGrid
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

    Private PREGLEDRACUNADataGrid1 As PREGLEDRACUNADataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.PREGLEDRACUNADataGrid1 = New PREGLEDRACUNADataGrid
        CType(Me.PREGLEDRACUNADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RACUN", -1)
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RACUN_RACUN1", 0)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRACUN")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ukupaniznos")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PDV")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RACUNGODINA")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRACUN")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VALUTARACUN")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNIDPARTNER")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNNAZIVPARTNER")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNmjesto")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ODDATUMA")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DODATUMA")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAPOMENARACUN")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("poziv")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNulica")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNMB")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODEL")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("osobamjestobroj")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("slovima")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDIRASPRANCA")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPDVIDKONTO")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPOTRAZIVANJAIDKONTO")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPRIHODAIDKONTO")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGJED")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMJESTOTROSKA")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPIRA")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPDVIDSTRANA")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPOTRAZIVANJEIDSTRANA")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPRIHODIDSTRANA")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRACUN")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RACUNGODINA")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idstavkaracuna")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("iznos")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPROIZVOD")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CIJENA")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NABAVNA")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPROIZVOD")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cijenaproizvoda")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nabavnaproizvoda")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOLICINAPROIZVODA")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rabat")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TKOJEODRADIOIDDJELATNIK")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("netto")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rabatiznos")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pdvstavke")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'UltraGridColumn7
        '
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance34.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.CellAppearance = Appearance34
        UltraGridColumn7.Format = ""
        UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = "Broj raeuna"
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn7.PromptChar = " "c
        UltraGridColumn7.Width = 77
        '
        'UltraGridColumn1
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance51.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance51.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.CellAppearance = Appearance51
        UltraGridColumn1.Format = "#,##0.00"
        UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = "ukupaniznos"
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn1.PromptChar = " "c
        UltraGridColumn1.Width = 80
        '
        'UltraGridColumn3
        '
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance50.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance50.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.CellAppearance = Appearance50
        UltraGridColumn3.Format = "#,##0.00"
        UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = "PDV"
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn3.PromptChar = " "c
        UltraGridColumn3.Width = 62
        '
        'UltraGridColumn4
        '
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.CellAppearance = Appearance3
        UltraGridColumn4.Format = ""
        UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = "RACUNGODINA"
        UltraGridColumn4.Width = 120
        '
        'UltraGridColumn6
        '
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellAppearance = Appearance2
        UltraGridColumn6.Format = "d"
        UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = "Datum izdavanja"
        UltraGridColumn6.Width = 162
        '
        'UltraGridColumn14
        '
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance44.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.CellAppearance = Appearance44
        UltraGridColumn14.Format = "d"
        UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = "Valuta raeuna"
        UltraGridColumn14.Width = 141
        '
        'UltraGridColumn20
        '
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance40.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance40.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn20.CellAppearance = Appearance40
        UltraGridColumn20.Format = ""
        UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Caption = "Šifra partnera"
        UltraGridColumn20.MaskInput = "{LOC}-nnnnnnnnn"
        UltraGridColumn20.PromptChar = " "c
        UltraGridColumn20.Width = 95
        '
        'UltraGridColumn21
        '
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance39.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.CellAppearance = Appearance39
        UltraGridColumn21.Format = ""
        UltraGridColumn21.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn21.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn21.Header.Caption = "Naziv partnera"
        UltraGridColumn21.Width = 421
        '
        'UltraGridColumn22
        '
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance38.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.CellAppearance = Appearance38
        UltraGridColumn22.Format = ""
        UltraGridColumn22.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn22.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn22.Header.Caption = "Mjesto"
        UltraGridColumn22.Width = 421
        '
        'UltraGridColumn23
        '
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance37.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.CellAppearance = Appearance37
        UltraGridColumn23.Format = "d"
        UltraGridColumn23.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn23.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn23.Header.Caption = "Od datuma"
        UltraGridColumn23.Width = 130
        '
        'UltraGridColumn24
        '
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance36.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn24.CellAppearance = Appearance36
        UltraGridColumn24.Format = "d"
        UltraGridColumn24.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn24.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn24.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn24.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn24.Header.Caption = "Do datuma"
        UltraGridColumn24.Width = 130
        '
        'UltraGridColumn25
        '
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance35.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.CellAppearance = Appearance35
        UltraGridColumn25.Format = ""
        UltraGridColumn25.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn25.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn25.Header.Caption = "Napomena-raeun"
        UltraGridColumn25.Width = 421
        '
        'UltraGridColumn26
        '
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance33.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn26.CellAppearance = Appearance33
        UltraGridColumn26.Format = ""
        UltraGridColumn26.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn26.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn26.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn26.Header.Caption = "poziv"
        UltraGridColumn26.Width = 421
        '
        'UltraGridColumn27
        '
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance32.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn27.CellAppearance = Appearance32
        UltraGridColumn27.Format = ""
        UltraGridColumn27.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn27.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn27.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn27.Header.Caption = "Ulica i broj"
        UltraGridColumn27.Width = 421
        '
        'UltraGridColumn28
        '
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance31.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn28.CellAppearance = Appearance31
        UltraGridColumn28.Format = ""
        UltraGridColumn28.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn28.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn28.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn28.Header.Caption = "Porezni broj:"
        UltraGridColumn28.Width = 141
        '
        'UltraGridColumn29
        '
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn29.CellAppearance = Appearance30
        UltraGridColumn29.Format = ""
        UltraGridColumn29.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn29.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn29.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn29.Header.Caption = "MODEL"
        UltraGridColumn29.Width = 58
        '
        'UltraGridColumn30
        '
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn30.CellAppearance = Appearance29
        UltraGridColumn30.Format = ""
        UltraGridColumn30.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn30.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn30.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn30.Header.Caption = "osobamjestobroj"
        UltraGridColumn30.Width = 421
        '
        'UltraGridColumn2
        '
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance49.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.CellAppearance = Appearance49
        UltraGridColumn2.Format = ""
        UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = "slovima"
        UltraGridColumn2.Width = 421
        '
        'UltraGridColumn31
        '
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance27.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn31.CellAppearance = Appearance27
        UltraGridColumn31.Format = ""
        UltraGridColumn31.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn31.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn31.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn31.Header.Caption = "Šifra predloška"
        UltraGridColumn31.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn31.PromptChar = " "c
        UltraGridColumn31.Width = 101
        '
        'UltraGridColumn32
        '
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn32.CellAppearance = Appearance26
        UltraGridColumn32.Format = ""
        UltraGridColumn32.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn32.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn32.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn32.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn32.Header.Caption = "Konto pdv-a"
        UltraGridColumn32.Width = 151
        '
        'UltraGridColumn33
        '
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn33.CellAppearance = Appearance25
        UltraGridColumn33.Format = ""
        UltraGridColumn33.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn33.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn33.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn33.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn33.Header.Caption = "Konto potraživanje od kupaca"
        UltraGridColumn33.Width = 296
        '
        'UltraGridColumn34
        '
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn34.CellAppearance = Appearance24
        UltraGridColumn34.Format = ""
        UltraGridColumn34.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn34.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn34.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn34.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn34.Header.Caption = "Konto prihoda"
        UltraGridColumn34.Width = 151
        '
        'UltraGridColumn35
        '
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance23.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn35.CellAppearance = Appearance23
        UltraGridColumn35.Format = ""
        UltraGridColumn35.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn35.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn35.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn35.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn35.Header.Caption = "Šifra OJ"
        UltraGridColumn35.MaskInput = "{LOC}-nnnnnnn"
        UltraGridColumn35.PromptChar = " "c
        UltraGridColumn35.Width = 59
        '
        'UltraGridColumn36
        '
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance22.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn36.CellAppearance = Appearance22
        UltraGridColumn36.Format = ""
        UltraGridColumn36.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn36.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn36.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn36.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn36.Header.Caption = "Šifra MT"
        UltraGridColumn36.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn36.PromptChar = " "c
        UltraGridColumn36.Width = 59
        '
        'UltraGridColumn37
        '
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance21.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn37.CellAppearance = Appearance21
        UltraGridColumn37.Format = ""
        UltraGridColumn37.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn37.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn37.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn37.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn37.Header.Caption = "Šifra tip IRA"
        UltraGridColumn37.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn37.PromptChar = " "c
        UltraGridColumn37.Width = 89
        '
        'UltraGridColumn38
        '
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn38.CellAppearance = Appearance20
        UltraGridColumn38.Format = ""
        UltraGridColumn38.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn38.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn38.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn38.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn38.Header.Caption = "Sifra strane"
        UltraGridColumn38.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn38.PromptChar = " "c
        UltraGridColumn38.Width = 83
        '
        'UltraGridColumn39
        '
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance19.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn39.CellAppearance = Appearance19
        UltraGridColumn39.Format = ""
        UltraGridColumn39.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn39.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn39.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn39.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn39.Header.Caption = "Sifra strane"
        UltraGridColumn39.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn39.PromptChar = " "c
        UltraGridColumn39.Width = 83
        '
        'UltraGridColumn40
        '
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn40.CellAppearance = Appearance18
        UltraGridColumn40.Format = ""
        UltraGridColumn40.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn40.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn40.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn40.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn40.Header.Caption = "Sifra strane"
        UltraGridColumn40.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn40.PromptChar = " "c
        UltraGridColumn40.Width = 83
        '
        'UltraGridColumn8
        '
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.CellAppearance = Appearance4
        UltraGridColumn8.Format = ""
        UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = "Broj raeuna"
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn8.PromptChar = " "c
        UltraGridColumn8.Width = 77
        '
        'UltraGridColumn9
        '
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.CellAppearance = Appearance12
        UltraGridColumn9.Format = ""
        UltraGridColumn9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = "RACUNGODINA"
        UltraGridColumn9.Width = 120
        '
        'UltraGridColumn10
        '
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.CellAppearance = Appearance6
        UltraGridColumn10.Format = ""
        UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = "Broj stavke"
        UltraGridColumn10.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn10.PromptChar = " "c
        UltraGridColumn10.Width = 77
        '
        'UltraGridColumn11
        '
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.CellAppearance = Appearance14
        UltraGridColumn11.Format = "#,##0.00"
        UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = "iznos"
        UltraGridColumn11.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn11.PromptChar = " "c
        UltraGridColumn11.Width = 62
        '
        'UltraGridColumn12
        '
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellAppearance = Appearance10
        UltraGridColumn12.Format = ""
        UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = "Naziv proizvoda"
        UltraGridColumn12.Width = 421
        '
        'UltraGridColumn13
        '
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.CellAppearance = Appearance8
        UltraGridColumn13.Format = "#,##0.00"
        UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = "Cijena-cjenik"
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnn.nnn"
        UltraGridColumn13.PromptChar = " "c
        UltraGridColumn13.Width = 92
        '
        'UltraGridColumn42
        '
        UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance46.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance46.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn42.CellAppearance = Appearance46
        UltraGridColumn42.Format = "#,##0.00"
        UltraGridColumn42.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn42.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn42.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn42.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn42.Header.Caption = "Nabavna-cjenik"
        UltraGridColumn42.MaskInput = "{LOC}-nnnnnn.nnn"
        UltraGridColumn42.PromptChar = " "c
        UltraGridColumn42.Width = 98
        '
        'UltraGridColumn16
        '
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance42.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance42.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn16.CellAppearance = Appearance42
        UltraGridColumn16.Format = ""
        UltraGridColumn16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn16.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = "Šifra proizvoda"
        UltraGridColumn16.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn16.PromptChar = " "c
        UltraGridColumn16.Width = 101
        '
        'UltraGridColumn18
        '
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance45.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance45.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn18.CellAppearance = Appearance45
        UltraGridColumn18.Format = "#,##0.00"
        UltraGridColumn18.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn18.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = "Cijena"
        UltraGridColumn18.MaskInput = "{LOC}-nnnnnn.nnn"
        UltraGridColumn18.PromptChar = " "c
        UltraGridColumn18.Width = 68
        '
        'UltraGridColumn19
        '
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance43.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance43.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn19.CellAppearance = Appearance43
        UltraGridColumn19.Format = "#,##0.00"
        UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = "Nabavna"
        UltraGridColumn19.MaskInput = "{LOC}-nnnnnn.nnn"
        UltraGridColumn19.PromptChar = " "c
        UltraGridColumn19.Width = 68
        '
        'UltraGridColumn17
        '
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance41.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance41.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.CellAppearance = Appearance41
        UltraGridColumn17.Format = "#,##0.00"
        UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = "Kolieina proizvoda"
        UltraGridColumn17.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn17.PromptChar = " "c
        UltraGridColumn17.Width = 123
        '
        'UltraGridColumn15
        '
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance47.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance47.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.CellAppearance = Appearance47
        UltraGridColumn15.Format = "#,##0.00"
        UltraGridColumn15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn15.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = "% Rabata"
        UltraGridColumn15.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn15.PromptChar = " "c
        UltraGridColumn15.Width = 62
        '
        'UltraGridColumn41
        '
        UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn41.CellAppearance = Appearance17
        UltraGridColumn41.Format = ""
        UltraGridColumn41.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn41.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn41.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn41.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn41.Header.Caption = "Šif.djelatnika"
        UltraGridColumn41.MaskInput = "{LOC}-nnnnnn"
        UltraGridColumn41.PromptChar = " "c
        UltraGridColumn41.Width = 95
        '
        'UltraGridColumn49
        '
        UltraGridColumn49.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn49.CellAppearance = Appearance13
        UltraGridColumn49.Format = "#,##0.00"
        UltraGridColumn49.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn49.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn49.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn49.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn49.Header.Caption = "netto"
        UltraGridColumn49.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn49.PromptChar = " "c
        UltraGridColumn49.Width = 74
        '
        'UltraGridColumn5
        '
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.CellAppearance = Appearance9
        UltraGridColumn5.Format = "#,##0.00"
        UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = "Iznos rabata"
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn5.PromptChar = " "c
        UltraGridColumn5.Width = 86
        '
        'UltraGridColumn43
        '
        UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn43.CellAppearance = Appearance15
        UltraGridColumn43.Format = "#,##0.00"
        UltraGridColumn43.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn43.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn43.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn43.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn43.Header.Caption = "Stopa poreza"
        UltraGridColumn43.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn43.PromptChar = " "c
        UltraGridColumn43.Width = 86
        '
        'UltraGridColumn47
        '
        UltraGridColumn47.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn47.CellAppearance = Appearance11
        UltraGridColumn47.Format = "#,##0.00"
        UltraGridColumn47.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridColumn47.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridColumn47.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn47.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn47.Header.Caption = "pdvstavke"
        UltraGridColumn47.MaskInput = "{LOC}-nnnnnn.nn"
        UltraGridColumn47.PromptChar = " "c
        UltraGridColumn47.Width = 68
        '
        'UltraGridBand2
        '
        UltraGridBand2.Columns.Add(UltraGridColumn7)
        UltraGridBand2.Columns.Add(UltraGridColumn1)
        UltraGridBand2.Columns.Add(UltraGridColumn3)
        UltraGridBand2.Columns.Add(UltraGridColumn4)
        UltraGridBand2.Columns.Add(UltraGridColumn6)
        UltraGridBand2.Columns.Add(UltraGridColumn14)
        UltraGridBand2.Columns.Add(UltraGridColumn20)
        UltraGridBand2.Columns.Add(UltraGridColumn21)
        UltraGridBand2.Columns.Add(UltraGridColumn22)
        UltraGridBand2.Columns.Add(UltraGridColumn23)
        UltraGridBand2.Columns.Add(UltraGridColumn24)
        UltraGridBand2.Columns.Add(UltraGridColumn25)
        UltraGridBand2.Columns.Add(UltraGridColumn26)
        UltraGridBand2.Columns.Add(UltraGridColumn27)
        UltraGridBand2.Columns.Add(UltraGridColumn28)
        UltraGridBand2.Columns.Add(UltraGridColumn29)
        UltraGridBand2.Columns.Add(UltraGridColumn30)
        UltraGridBand2.Columns.Add(UltraGridColumn2)
        UltraGridBand2.Columns.Add(UltraGridColumn31)
        UltraGridBand2.Columns.Add(UltraGridColumn32)
        UltraGridBand2.Columns.Add(UltraGridColumn33)
        UltraGridBand2.Columns.Add(UltraGridColumn34)
        UltraGridBand2.Columns.Add(UltraGridColumn35)
        UltraGridBand2.Columns.Add(UltraGridColumn36)
        UltraGridBand2.Columns.Add(UltraGridColumn37)
        UltraGridBand2.Columns.Add(UltraGridColumn38)
        UltraGridBand2.Columns.Add(UltraGridColumn39)
        UltraGridBand2.Columns.Add(UltraGridColumn40)
        UltraGridBand2.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand2.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand2.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand2.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand2.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand2.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridBand1.Columns.Add(UltraGridColumn42)
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridBand1.Columns.Add(UltraGridColumn19)
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridBand1.Columns.Add(UltraGridColumn41)
        UltraGridBand1.Columns.Add(UltraGridColumn49)
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridBand1.Columns.Add(UltraGridColumn43)
        UltraGridBand1.Columns.Add(UltraGridColumn47)
        UltraGridBand1.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraGridBand1.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
        UltraGridBand1.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand1.Header.Appearance.FontData.Name = "Tahoma"
        UltraGridBand1.Header.Appearance.FontData.SizeInPoints = 9.0!
        UltraGridBand1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        '
        'PREGLEDRACUNADataGrid1
        '
        Me.PREGLEDRACUNADataGrid1.Visible = True
        Me.PREGLEDRACUNADataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.PREGLEDRACUNADataGrid1.Name = "PREGLEDRACUNADataGrid1"
        Me.PREGLEDRACUNADataGrid1.Tag = "RACUN"
        Me.PREGLEDRACUNADataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PREGLEDRACUNADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.PREGLEDRACUNADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PREGLEDRACUNADataGrid1.FillAtStartup = False
        Me.PREGLEDRACUNADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        '
        'PREGLEDRACUNAUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PREGLEDRACUNADataGrid1})
        Me.Name = "PREGLEDRACUNAUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.PREGLEDRACUNAUserDataGrid_Load
        CType(Me.PREGLEDRACUNADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
