Partial Public Class PREGLEDSVIHRACUNAUserDataGrid
	Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code "

	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose( ByVal disposing As Boolean )
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer = Nothing

	Private PREGLEDSVIHRACUNADataGrid1 As PREGLEDSVIHRACUNADataGrid

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.PREGLEDSVIHRACUNADataGrid1 = New PREGLEDSVIHRACUNADataGrid
		CType(Me.PREGLEDSVIHRACUNADataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RACUN", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRACUN")
		Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ukupaniznos")
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PDV")
		Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RACUNGODINA")
		Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRACUN")
		Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VALUTARACUN")
		Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNIDPARTNER")
		Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNNAZIVPARTNER")
		Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNmjesto")
		Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ODDATUMA")
		Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DODATUMA")
		Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAPOMENARACUN")
		Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("poziv")
		Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNulica")
		Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PARTNERRACUNMB")
		Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODEL")
		Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("osobamjestobroj")
		Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("slovima")
		Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDIRASPRANCA")
		Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPDVIDKONTO")
		Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPOTRAZIVANJAIDKONTO")
		Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKONTAPRIHODAIDKONTO")
		Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGJED")
		Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDMJESTOTROSKA")
		Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPIRA")
		Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPDVIDSTRANA")
		Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPOTRAZIVANJEIDSTRANA")
		Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STRANAPRIHODIDSTRANA")
		Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RACUN_RACUN1", 0)
		Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRACUN")
		Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RACUNGODINA")
		Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idstavkaracuna")
		Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPROIZVOD")
		Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CIJENA")
		Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NABAVNA")
		Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPROIZVOD")
		Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cijenaproizvoda")
		Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nabavnaproizvoda")
		Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOLICINAPROIZVODA")
		Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rabat")
		Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TKOJEODRADIOIDDJELATNIK")
		Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("netto")
		Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rabatiznos")
		Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
		Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pdvstavke")
		Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("iznos")
		Me.SuspendLayout()
		'
		'UltraGridColumn1
		'
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn1.Header.Caption = "Broj raeuna"
		UltraGridColumn1.Width = 77
		Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn1.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn1.PromptChar = " "c
		UltraGridColumn1.Format = ""
		UltraGridColumn1.CellAppearance = Appearance1
		'
		'UltraGridColumn2
		'
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn2.Header.Caption = "ukupaniznos"
		UltraGridColumn2.Width = 80
		Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn2.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn2.PromptChar = " "c
		UltraGridColumn2.Format = "#,##0.00"
		UltraGridColumn2.CellAppearance = Appearance2
		'
		'UltraGridColumn3
		'
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn3.Header.Caption = "PDV"
		UltraGridColumn3.Width = 62
		Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn3.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn3.PromptChar = " "c
		UltraGridColumn3.Format = "#,##0.00"
		UltraGridColumn3.CellAppearance = Appearance3
		'
		'UltraGridColumn4
		'
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn4.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn4.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn4.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn4.Header.Caption = "RACUNGODINA"
		UltraGridColumn4.Width = 120
		UltraGridColumn4.Format = ""
		UltraGridColumn4.CellAppearance = Appearance4
		'
		'UltraGridColumn5
		'
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn5.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn5.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn5.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn5.Header.Caption = "Datum izdavanja"
		UltraGridColumn5.Width = 162
		UltraGridColumn5.Format = "d"
		UltraGridColumn5.CellAppearance = Appearance5
		'
		'UltraGridColumn6
		'
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn6.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn6.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn6.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn6.Header.Caption = "Valuta raeuna"
		UltraGridColumn6.Width = 141
		UltraGridColumn6.Format = "d"
		UltraGridColumn6.CellAppearance = Appearance6
		'
		'UltraGridColumn7
		'
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn7.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn7.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn7.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn7.Header.Caption = "Šifra partnera"
		UltraGridColumn7.Width = 95
		Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnn"
		UltraGridColumn7.PromptChar = " "c
		UltraGridColumn7.Format = ""
		UltraGridColumn7.CellAppearance = Appearance7
		'
		'UltraGridColumn8
		'
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn8.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn8.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn8.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn8.Header.Caption = "Naziv partnera"
		UltraGridColumn8.Width = 421
		UltraGridColumn8.Format = ""
		UltraGridColumn8.CellAppearance = Appearance8
		'
		'UltraGridColumn9
		'
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn9.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn9.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn9.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn9.Header.Caption = "Mjesto"
		UltraGridColumn9.Width = 421
		UltraGridColumn9.Format = ""
		UltraGridColumn9.CellAppearance = Appearance9
		'
		'UltraGridColumn10
		'
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn10.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn10.Header.Caption = "Od datuma"
		UltraGridColumn10.Width = 130
		UltraGridColumn10.Format = "d"
		UltraGridColumn10.CellAppearance = Appearance10
		'
		'UltraGridColumn11
		'
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn11.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn11.Header.Caption = "Do datuma"
		UltraGridColumn11.Width = 130
		UltraGridColumn11.Format = "d"
		UltraGridColumn11.CellAppearance = Appearance11
		'
		'UltraGridColumn12
		'
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn12.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn12.Header.Caption = "Napomena-raeun"
		UltraGridColumn12.Width = 421
		UltraGridColumn12.Format = ""
		UltraGridColumn12.CellAppearance = Appearance12
		'
		'UltraGridColumn13
		'
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn13.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn13.Header.Caption = "poziv"
		UltraGridColumn13.Width = 421
		UltraGridColumn13.Format = ""
		UltraGridColumn13.CellAppearance = Appearance13
		'
		'UltraGridColumn14
		'
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn14.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn14.Header.Caption = "Ulica i broj"
		UltraGridColumn14.Width = 421
		UltraGridColumn14.Format = ""
		UltraGridColumn14.CellAppearance = Appearance14
		'
		'UltraGridColumn15
		'
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn15.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn15.Header.Caption = "Porezni broj:"
		UltraGridColumn15.Width = 141
		UltraGridColumn15.Format = ""
		UltraGridColumn15.CellAppearance = Appearance15
		'
		'UltraGridColumn16
		'
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn16.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn16.Header.Caption = "MODEL"
		UltraGridColumn16.Width = 58
		UltraGridColumn16.Format = ""
		UltraGridColumn16.CellAppearance = Appearance16
		'
		'UltraGridColumn17
		'
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn17.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance17.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn17.Header.Caption = "osobamjestobroj"
		UltraGridColumn17.Width = 421
		UltraGridColumn17.Format = ""
		UltraGridColumn17.CellAppearance = Appearance17
		'
		'UltraGridColumn18
		'
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn18.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn18.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn18.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn18.Header.Caption = "slovima"
		UltraGridColumn18.Width = 421
		UltraGridColumn18.Format = ""
		UltraGridColumn18.CellAppearance = Appearance18
		'
		'UltraGridColumn19
		'
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn19.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn19.Header.Caption = "Šifra predloška"
		UltraGridColumn19.Width = 101
		Appearance19.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn19.MaskInput = "{LOC}-nnnnn"
		UltraGridColumn19.PromptChar = " "c
		UltraGridColumn19.Format = ""
		UltraGridColumn19.CellAppearance = Appearance19
		'
		'UltraGridColumn20
		'
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn20.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn20.Header.Caption = "Konto pdv-a"
		UltraGridColumn20.Width = 151
		UltraGridColumn20.Format = ""
		UltraGridColumn20.CellAppearance = Appearance20
		'
		'UltraGridColumn21
		'
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn21.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn21.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn21.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn21.Header.Caption = "Konto potraživanje od kupaca"
		UltraGridColumn21.Width = 296
		UltraGridColumn21.Format = ""
		UltraGridColumn21.CellAppearance = Appearance21
		'
		'UltraGridColumn22
		'
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn22.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn22.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn22.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn22.Header.Caption = "Konto prihoda"
		UltraGridColumn22.Width = 151
		UltraGridColumn22.Format = ""
		UltraGridColumn22.CellAppearance = Appearance22
		'
		'UltraGridColumn23
		'
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn23.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn23.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn23.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn23.Header.Caption = "Šifra OJ"
		UltraGridColumn23.Width = 59
		Appearance23.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn23.MaskInput = "{LOC}-nnnnnnn"
		UltraGridColumn23.PromptChar = " "c
		UltraGridColumn23.Format = ""
		UltraGridColumn23.CellAppearance = Appearance23
		'
		'UltraGridColumn24
		'
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn24.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn24.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn24.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn24.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn24.Header.Caption = "Šifra MT"
		UltraGridColumn24.Width = 59
		Appearance24.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn24.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn24.PromptChar = " "c
		UltraGridColumn24.Format = ""
		UltraGridColumn24.CellAppearance = Appearance24
		'
		'UltraGridColumn25
		'
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn25.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn25.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn25.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance25.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn25.Header.Caption = "Šifra tip IRA"
		UltraGridColumn25.Width = 89
		Appearance25.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn25.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn25.PromptChar = " "c
		UltraGridColumn25.Format = ""
		UltraGridColumn25.CellAppearance = Appearance25
		'
		'UltraGridColumn26
		'
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn26.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn26.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn26.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn26.Header.Caption = "Sifra strane"
		UltraGridColumn26.Width = 83
		Appearance26.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn26.MaskInput = "{LOC}-nnnnn"
		UltraGridColumn26.PromptChar = " "c
		UltraGridColumn26.Format = ""
		UltraGridColumn26.CellAppearance = Appearance26
		'
		'UltraGridColumn27
		'
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn27.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn27.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn27.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance27.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn27.Header.Caption = "Sifra strane"
		UltraGridColumn27.Width = 83
		Appearance27.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn27.MaskInput = "{LOC}-nnnnn"
		UltraGridColumn27.PromptChar = " "c
		UltraGridColumn27.Format = ""
		UltraGridColumn27.CellAppearance = Appearance27
		'
		'UltraGridColumn28
		'
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn28.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn28.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn28.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance28.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn28.Header.Caption = "Sifra strane"
		UltraGridColumn28.Width = 83
		Appearance28.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn28.MaskInput = "{LOC}-nnnnn"
		UltraGridColumn28.PromptChar = " "c
		UltraGridColumn28.Format = ""
		UltraGridColumn28.CellAppearance = Appearance28
		'
		'UltraGridColumn29
		'
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn29.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn29.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn29.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance29.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn29.Header.Caption = "Broj raeuna"
		UltraGridColumn29.Width = 77
		Appearance29.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn29.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn29.PromptChar = " "c
		UltraGridColumn29.Format = ""
		UltraGridColumn29.CellAppearance = Appearance29
		UltraGridColumn29.Hidden = True
		'
		'UltraGridColumn30
		'
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn30.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn30.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn30.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance30.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn30.Header.Caption = "RACUNGODINA"
		UltraGridColumn30.Width = 120
		UltraGridColumn30.Format = ""
		UltraGridColumn30.CellAppearance = Appearance30
		'
		'UltraGridColumn31
		'
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn31.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn31.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn31.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance31.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn31.Header.Caption = "Broj stavke"
		UltraGridColumn31.Width = 77
		Appearance31.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn31.MaskInput = "{LOC}-nnnnn"
		UltraGridColumn31.PromptChar = " "c
		UltraGridColumn31.Format = ""
		UltraGridColumn31.CellAppearance = Appearance31
		'
		'UltraGridColumn32
		'
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn32.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn32.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn32.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance32.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn32.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn32.Header.Caption = "Naziv proizvoda"
		UltraGridColumn32.Width = 421
		UltraGridColumn32.Format = ""
		UltraGridColumn32.CellAppearance = Appearance32
		'
		'UltraGridColumn33
		'
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn33.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn33.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn33.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance33.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn33.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn33.Header.Caption = "Cijena-cjenik"
		UltraGridColumn33.Width = 92
		Appearance33.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn33.MaskInput = "{LOC}-nnnnnn.nnn"
		UltraGridColumn33.PromptChar = " "c
		UltraGridColumn33.Format = "#,##0.00"
		UltraGridColumn33.CellAppearance = Appearance33
		'
		'UltraGridColumn34
		'
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn34.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn34.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn34.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance34.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn34.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn34.Header.Caption = "Nabavna-cjenik"
		UltraGridColumn34.Width = 98
		Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn34.MaskInput = "{LOC}-nnnnnn.nnn"
		UltraGridColumn34.PromptChar = " "c
		UltraGridColumn34.Format = "#,##0.00"
		UltraGridColumn34.CellAppearance = Appearance34
		'
		'UltraGridColumn35
		'
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn35.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn35.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn35.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance35.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn35.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn35.Header.Caption = "Šifra proizvoda"
		UltraGridColumn35.Width = 101
		Appearance35.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn35.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn35.PromptChar = " "c
		UltraGridColumn35.Format = ""
		UltraGridColumn35.CellAppearance = Appearance35
		'
		'UltraGridColumn36
		'
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn36.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn36.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn36.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance36.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn36.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn36.Header.Caption = "Cijena"
		UltraGridColumn36.Width = 68
		Appearance36.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn36.MaskInput = "{LOC}-nnnnnn.nnn"
		UltraGridColumn36.PromptChar = " "c
		UltraGridColumn36.Format = "#,##0.00"
		UltraGridColumn36.CellAppearance = Appearance36
		'
		'UltraGridColumn37
		'
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn37.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn37.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn37.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance37.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn37.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn37.Header.Caption = "Nabavna"
		UltraGridColumn37.Width = 68
		Appearance37.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn37.MaskInput = "{LOC}-nnnnnn.nnn"
		UltraGridColumn37.PromptChar = " "c
		UltraGridColumn37.Format = "#,##0.00"
		UltraGridColumn37.CellAppearance = Appearance37
		'
		'UltraGridColumn38
		'
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn38.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn38.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn38.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance38.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn38.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn38.Header.Caption = "Kolieina proizvoda"
		UltraGridColumn38.Width = 123
		Appearance38.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn38.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn38.PromptChar = " "c
		UltraGridColumn38.Format = "#,##0.00"
		UltraGridColumn38.CellAppearance = Appearance38
		'
		'UltraGridColumn39
		'
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn39.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn39.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn39.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance39.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn39.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn39.Header.Caption = "% Rabata"
		UltraGridColumn39.Width = 62
		Appearance39.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn39.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn39.PromptChar = " "c
		UltraGridColumn39.Format = "#,##0.00"
		UltraGridColumn39.CellAppearance = Appearance39
		'
		'UltraGridColumn40
		'
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn40.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn40.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn40.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance40.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn40.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn40.Header.Caption = "Šif.djelatnika"
		UltraGridColumn40.Width = 95
		Appearance40.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn40.MaskInput = "{LOC}-nnnnnn"
		UltraGridColumn40.PromptChar = " "c
		UltraGridColumn40.Format = ""
		UltraGridColumn40.CellAppearance = Appearance40
		'
		'UltraGridColumn41
		'
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn41.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn41.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn41.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance41.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn41.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn41.Header.Caption = "netto"
		UltraGridColumn41.Width = 74
		Appearance41.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn41.MaskInput = "{LOC}-nnnnnnnn.nn"
		UltraGridColumn41.PromptChar = " "c
		UltraGridColumn41.Format = "#,##0.00"
		UltraGridColumn41.CellAppearance = Appearance41
		'
		'UltraGridColumn42
		'
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn42.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn42.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn42.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance42.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn42.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn42.Header.Caption = "Iznos rabata"
		UltraGridColumn42.Width = 86
		Appearance42.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn42.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn42.PromptChar = " "c
		UltraGridColumn42.Format = "#,##0.00"
		UltraGridColumn42.CellAppearance = Appearance42
		'
		'UltraGridColumn43
		'
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn43.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn43.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn43.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance43.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn43.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn43.Header.Caption = "Stopa poreza"
		UltraGridColumn43.Width = 86
		Appearance43.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn43.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn43.PromptChar = " "c
		UltraGridColumn43.Format = "#,##0.00"
		UltraGridColumn43.CellAppearance = Appearance43
		'
		'UltraGridColumn44
		'
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn44.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn44.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn44.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance44.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn44.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn44.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn44.Header.Caption = "pdvstavke"
		UltraGridColumn44.Width = 68
		Appearance44.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn44.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn44.PromptChar = " "c
		UltraGridColumn44.Format = "#,##0.00"
		UltraGridColumn44.CellAppearance = Appearance44
		'
		'UltraGridColumn45
		'
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn45.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn45.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn45.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance45.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn45.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn45.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn45.Header.Caption = "iznos"
		UltraGridColumn45.Width = 62
		Appearance45.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn45.MaskInput = "{LOC}-nnnnnn.nn"
		UltraGridColumn45.PromptChar = " "c
		UltraGridColumn45.Format = "#,##0.00"
		UltraGridColumn45.CellAppearance = Appearance45
		'
		'UltraGridBand2
		'
		UltraGridBand2.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		UltraGridBand2.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridBand2.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand2.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
		UltraGridBand2.Header.Appearance.FontData.SizeInPoints = 9.0!
		UltraGridBand2.Header.Appearance.FontData.Name = "Tahoma"
		UltraGridBand2.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
		UltraGridBand2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand2.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		UltraGridBand2.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridBand2.Columns.Add(UltraGridColumn29)
		UltraGridBand2.Columns.Add(UltraGridColumn30)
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
		UltraGridBand2.Columns.Add(UltraGridColumn41)
		UltraGridBand2.Columns.Add(UltraGridColumn42)
		UltraGridBand2.Columns.Add(UltraGridColumn43)
		UltraGridBand2.Columns.Add(UltraGridColumn44)
		UltraGridBand2.Columns.Add(UltraGridColumn45)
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
		UltraGridBand1.Columns.Add(UltraGridColumn22)
		UltraGridBand1.Columns.Add(UltraGridColumn23)
		UltraGridBand1.Columns.Add(UltraGridColumn24)
		UltraGridBand1.Columns.Add(UltraGridColumn25)
		UltraGridBand1.Columns.Add(UltraGridColumn26)
		UltraGridBand1.Columns.Add(UltraGridColumn27)
		UltraGridBand1.Columns.Add(UltraGridColumn28)
		'
		'PREGLEDSVIHRACUNADataGrid1
		'
		Me.PREGLEDSVIHRACUNADataGrid1.Visible = True
		Me.PREGLEDSVIHRACUNADataGrid1.Location = New System.Drawing.Point(0, 0)
		Me.PREGLEDSVIHRACUNADataGrid1.Name = "PREGLEDSVIHRACUNADataGrid1"
		Me.PREGLEDSVIHRACUNADataGrid1.Tag = "RACUN"
		Me.PREGLEDSVIHRACUNADataGrid1.Size = New System.Drawing.Size(512, 324)
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.PREGLEDSVIHRACUNADataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PREGLEDSVIHRACUNADataGrid1.FillAtStartup = False
		Me.PREGLEDSVIHRACUNADataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.PREGLEDSVIHRACUNADataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
		'
		'PREGLEDSVIHRACUNAUserDataGrid
		'
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PREGLEDSVIHRACUNADataGrid1})
		Me.Name = "PREGLEDSVIHRACUNAUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.PREGLEDSVIHRACUNAUserDataGrid_Load
		CType(Me.PREGLEDSVIHRACUNADataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
