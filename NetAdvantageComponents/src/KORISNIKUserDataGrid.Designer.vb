Partial Class KORISNIKUserDataGrid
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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Private KORISNIKDataGrid1 As KORISNIKDataGrid
#Region " KORISNIKUserDataGrid contents "
    Private Sub InitializeComponent()
    Me.KORISNIKDataGrid1 = New KORISNIKDataGrid

    DirectCast(Me.KORISNIKDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("KORISNIK", -1)
    Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDKORISNIK")
    Dim Appearance1 As Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance
    Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK1NAZIV")
    Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK1ADRESA")
    Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK1MJESTO")
    Dim Appearance10 As Infragistics.Win.Appearance
    Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK1VBDI")
    Dim Appearance11 As Infragistics.Win.Appearance
    Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK1ZIRO")
    Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK2NAZIV")
    Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK2ADRESA")
    Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK2MJESTO")
    Dim Appearance19 As Infragistics.Win.Appearance
    Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK2VBDI")
    Dim Appearance20 As Infragistics.Win.Appearance
    Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KORISNIK2ZIRO")
    Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBKORISNIK")
    Dim Appearance21 As Infragistics.Win.Appearance
    Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBKORISNIKJEDINICA")
    Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBGKORISNIK")
    Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KONTAKTOSOBA")
    Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KONTAKTTELEFON")
    Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KONTAKTFAX")
    Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EMAIL")
    Dim Appearance8 As Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance
    Dim Appearance13 As Infragistics.Win.Appearance
    Dim Appearance22 As Infragistics.Win.Appearance
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NADLEZNAPU")
    Dim Appearance14 As Infragistics.Win.Appearance
    Dim Appearance16 As Infragistics.Win.Appearance
    Dim Appearance23 As Infragistics.Win.Appearance
    Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STAZUKOEFICIJENTU")
    Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RKP")
    Me.SuspendLayout()
    Appearance1 = New Infragistics.Win.Appearance
    UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn3.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn3.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn3.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn3.Header.Caption = "Šifra korisnika"
    UltraGridColumn3.Width = 101
    Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
    UltraGridColumn3.MaskInput = "{LOC}-nnnnn"
    UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    UltraGridColumn3.Format = ""
    UltraGridColumn3.CellAppearance = Appearance1
    Appearance23 = New Infragistics.Win.Appearance
    UltraGridColumn10.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn10.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn10.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn10.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn10.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn10.Header.Caption = "Naziv (korisnik)"
    UltraGridColumn10.Width = 421
    UltraGridColumn10.Format = ""
    UltraGridColumn10.CellAppearance = Appearance23
    Appearance2 = New Infragistics.Win.Appearance
    UltraGridColumn11.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn11.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn11.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn11.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn11.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn11.Header.Caption = "Ulica i broj (korisnik)"
    UltraGridColumn11.Width = 421
    UltraGridColumn11.Format = ""
    UltraGridColumn11.CellAppearance = Appearance2
    Appearance3 = New Infragistics.Win.Appearance
    UltraGridColumn12.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn12.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn12.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn12.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn12.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn12.Header.Caption = "Mjesto (korisnik)"
    UltraGridColumn12.Width = 421
    UltraGridColumn12.Format = ""
    UltraGridColumn12.CellAppearance = Appearance3
    Appearance10 = New Infragistics.Win.Appearance
    UltraGridColumn13.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn13.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn13.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn13.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn13.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn13.Header.Caption = "VBDI žiro računa korisnika"
    UltraGridColumn13.Width = 276
    UltraGridColumn13.Format = ""
    UltraGridColumn13.CellAppearance = Appearance10
    Appearance11 = New Infragistics.Win.Appearance
    UltraGridColumn14.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn14.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn14.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance11.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn14.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn14.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn14.Header.Caption = "Broj žiro računa korisnika"
    UltraGridColumn14.Width = 276
    UltraGridColumn14.Format = ""
    UltraGridColumn14.CellAppearance = Appearance11
    Appearance19 = New Infragistics.Win.Appearance
    UltraGridColumn15.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn15.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn15.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance19.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn15.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn15.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn15.Header.Caption = "Naziv (riznica)"
    UltraGridColumn15.Width = 421
    UltraGridColumn15.Format = ""
    UltraGridColumn15.CellAppearance = Appearance19
    Appearance20 = New Infragistics.Win.Appearance
    UltraGridColumn16.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn16.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn16.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn16.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn16.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn16.Header.Caption = "Ulica i broj (riznica)"
    UltraGridColumn16.Width = 421
    UltraGridColumn16.Format = ""
    UltraGridColumn16.CellAppearance = Appearance20
    Appearance4 = New Infragistics.Win.Appearance
    UltraGridColumn17.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn17.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn17.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn17.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn17.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn17.Header.Caption = "Mjesto (riznica)"
    UltraGridColumn17.Width = 421
    UltraGridColumn17.Format = ""
    UltraGridColumn17.CellAppearance = Appearance4
    Appearance5 = New Infragistics.Win.Appearance
    UltraGridColumn18.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn18.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn18.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn18.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn18.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn18.Header.Caption = "VBDI žiro računa riznice"
    UltraGridColumn18.Width = 255
    UltraGridColumn18.Format = ""
    UltraGridColumn18.CellAppearance = Appearance5
    Appearance6 = New Infragistics.Win.Appearance
    UltraGridColumn19.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn19.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn19.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn19.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn19.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn19.Header.Caption = "Broj žiro računa riznice"
    UltraGridColumn19.Width = 255
    UltraGridColumn19.Format = ""
    UltraGridColumn19.CellAppearance = Appearance6
    Appearance21 = New Infragistics.Win.Appearance
    UltraGridColumn20.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn20.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn20.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance21.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn20.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn20.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn20.Header.Caption = "Matični broj korisnika"
    UltraGridColumn20.Width = 234
    UltraGridColumn20.Format = ""
    UltraGridColumn20.CellAppearance = Appearance21
    Appearance22 = New Infragistics.Win.Appearance
    UltraGridColumn21.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn21.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn21.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn21.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn21.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn21.Header.Caption = "Jedinica korisnika"
    UltraGridColumn21.Width = 193
    UltraGridColumn21.Format = ""
    UltraGridColumn21.CellAppearance = Appearance22
    Appearance7 = New Infragistics.Win.Appearance
    UltraGridColumn22.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn22.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn22.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn22.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn22.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn22.Header.Caption = "JMBG korisnika"
    UltraGridColumn22.Width = 151
    UltraGridColumn22.Format = ""
    UltraGridColumn22.CellAppearance = Appearance7
    Appearance8 = New Infragistics.Win.Appearance
    UltraGridColumn23.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn23.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn23.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn23.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn23.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn23.Header.Caption = "Kontakt osoba"
    UltraGridColumn23.Width = 421
    UltraGridColumn23.Format = ""
    UltraGridColumn23.CellAppearance = Appearance8
    Appearance9 = New Infragistics.Win.Appearance
    UltraGridColumn24.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn24.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn24.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn24.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn24.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn24.Header.Caption = "Kontakt telefon"
    UltraGridColumn24.Width = 317
    UltraGridColumn24.Format = ""
    UltraGridColumn24.CellAppearance = Appearance9
    Appearance12 = New Infragistics.Win.Appearance
    UltraGridColumn25.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn25.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn25.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn25.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn25.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn25.Header.Caption = "Kontakt fax"
    UltraGridColumn25.Width = 317
    UltraGridColumn25.Format = ""
    UltraGridColumn25.CellAppearance = Appearance12
    Appearance13 = New Infragistics.Win.Appearance
    UltraGridColumn26.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn26.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn26.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance13.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn26.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn26.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn26.Header.Caption = "E-mail"
    UltraGridColumn26.Width = 421
    UltraGridColumn26.Format = ""
    UltraGridColumn26.CellAppearance = Appearance13
    Appearance14 = New Infragistics.Win.Appearance
    UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn1.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn1.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn1.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn1.Header.Caption = "Nadležna ispostava porezne uprave"
    UltraGridColumn1.Width = 421
    UltraGridColumn1.Format = ""
    UltraGridColumn1.CellAppearance = Appearance14
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn2.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance15.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn2.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn2.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn2.Header.Caption = "Staž sadržan u koeficijentu"
    UltraGridColumn2.Width = 286
    UltraGridColumn2.Format = ""
    UltraGridColumn2.CellAppearance = Appearance15
    Appearance16 = New Infragistics.Win.Appearance
    UltraGridColumn27.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    UltraGridColumn27.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    UltraGridColumn27.Header.Appearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    UltraGridColumn27.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
    UltraGridColumn27.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
    UltraGridColumn27.Header.Caption = "RKP"
    UltraGridColumn27.Width = 40
    Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
    UltraGridColumn27.MaskInput = "{LOC}-nnnnn"
    UltraGridColumn27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    UltraGridColumn27.Format = ""
    UltraGridColumn27.CellAppearance = Appearance16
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
    UltraGridBand1.Columns.Add(UltraGridColumn3)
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
    UltraGridBand1.Columns.Add(UltraGridColumn1)
    UltraGridBand1.Columns.Add(UltraGridColumn2)
    UltraGridBand1.Columns.Add(UltraGridColumn27)
    '
    'KORISNIKDataGrid1
    '
    Me.KORISNIKDataGrid1.Visible = True
    Me.KORISNIKDataGrid1.Location = New System.Drawing.Point(0, 0)
    Me.KORISNIKDataGrid1.Name = "KORISNIKDataGrid1"
    Me.KORISNIKDataGrid1.Tag = "KORISNIK"
    Me.KORISNIKDataGrid1.Size = New System.Drawing.Size(512, 324)
    Me.KORISNIKDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
    Me.KORISNIKDataGrid1.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
    Me.KORISNIKDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
    Me.KORISNIKDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
    Me.KORISNIKDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
    Me.KORISNIKDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.KORISNIKDataGrid1.FillAtStartup = False
    Me.KORISNIKDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
    Me.KORISNIKDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
    Me.KORISNIKDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    Me.KORISNIKDataGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    '
    'KORISNIKUserDataGrid
    '
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.KORISNIKDataGrid1})
    Me.Name = "KORISNIKUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.Load, AddressOf Me.KORISNIKUserDataGrid_Load
    DirectCast(Me.KORISNIKDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
#End Region
End Class
