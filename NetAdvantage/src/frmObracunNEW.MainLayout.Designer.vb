Partial Public Class frmObracunNEW
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RSVRSTEOBRACUNA", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRSVRSTEOBRACUNA")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRSVRSTEOBRACUNA")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ucboSifra = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.RsvrsteobracunaDataSet1 = New ZalbeNex.RSVRSTEOBRACUNADataSet
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.mjesecobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.godinaobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.mjesecisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.godinaisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.tjednifondsati = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.mjesecnifondsati = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.osnovnioo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.OBRACUNSKAOSNOVICA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.DATUMOBRACUNASTAZA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label13 = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.sifraobracuna = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.pnlRadniciUObracunu = New System.Windows.Forms.Panel
        Me.utscRadSRadnicima = New Infragistics.Win.UltraWinTabControl.UltraTabStripControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ubtnRadniciMakniOznake = New Infragistics.Win.Misc.UltraButton
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ubtnRadniciOznaciSve = New Infragistics.Win.Misc.UltraButton
        Me.ugrdRadSRadnicima = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvRadniciUObracunu = New System.Data.DataView
        Me.ObracunDataSet1 = New ZalbeNex.OBRACUNDataSet
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlPlatna = New System.Windows.Forms.Panel
        Me.upicECUkupnoZaIsplatu = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ulblUkupnoZaIsplatu = New Infragistics.Win.Misc.UltraLabel
        Me.ugrdUkupnoZaIsplatu = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnlObracunZaglavlje = New System.Windows.Forms.Panel
        Me.ubtnPlatnaSamoIznosi = New Infragistics.Win.Misc.UltraButton
        Me.ubtnPlatnaSviDetalji = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ulblObracunHeader = New Infragistics.Win.Misc.UltraLabel
        Me.upicECObustave = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.upicECNetoNaknade = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.upicECPorez = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.upicECOlaksice = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.upicECDoprinosiIz = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.upicECBrutoPlaca = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ubtnObustaveIzmjeni = New Infragistics.Win.Misc.UltraButton
        Me.ubtnObustaveUnesi = New Infragistics.Win.Misc.UltraButton
        Me.ubtnObustaveBrisi = New Infragistics.Win.Misc.UltraButton
        Me.ubtnNetoIzmjeni = New Infragistics.Win.Misc.UltraButton
        Me.ubtnNetoUnesi = New Infragistics.Win.Misc.UltraButton
        Me.ubtnNetoBrisi = New Infragistics.Win.Misc.UltraButton
        Me.ulblObustave = New Infragistics.Win.Misc.UltraLabel
        Me.ulblNetoNaknade = New Infragistics.Win.Misc.UltraLabel
        Me.ulblNetoPrimanja = New Infragistics.Win.Misc.UltraLabel
        Me.ulblNetoPlaca = New Infragistics.Win.Misc.UltraLabel
        Me.ulblPorezIPrirez = New Infragistics.Win.Misc.UltraLabel
        Me.ulblPrirez = New Infragistics.Win.Misc.UltraLabel
        Me.ulblPorez = New Infragistics.Win.Misc.UltraLabel
        Me.ubtnOlaksiceIzmjeni = New Infragistics.Win.Misc.UltraButton
        Me.ubtnOlaksiceUnesi = New Infragistics.Win.Misc.UltraButton
        Me.ubtnOlaksiceBrisi = New Infragistics.Win.Misc.UltraButton
        Me.ulblOlaksice = New Infragistics.Win.Misc.UltraLabel
        Me.ubtnBrutoIzmjeni = New Infragistics.Win.Misc.UltraButton
        Me.ubtnBrutoUnesi = New Infragistics.Win.Misc.UltraButton
        Me.ubtnBrutoBrisi = New Infragistics.Win.Misc.UltraButton
        Me.ulblBrutoPlaca = New Infragistics.Win.Misc.UltraLabel
        Me.ugrdBruto = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvBruto = New System.Data.DataView
        Me.ulblDoprinosiIz = New Infragistics.Win.Misc.UltraLabel
        Me.ugrdDoprinosiIz = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvDoprinosiIz = New System.Data.DataView
        Me.ulblOsobniOdbitak = New Infragistics.Win.Misc.UltraLabel
        Me.ulblOsobniOdbitakHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ugrdOlaksice = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvOlaksice = New System.Data.DataView
        Me.ulblPoreznaOsnovica = New Infragistics.Win.Misc.UltraLabel
        Me.ulblPoreznaOsnovicaHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ugrdPorez = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvPorez = New System.Data.DataView
        Me.ulblPrirezHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ulblNetoPrimanjaHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ugrdObustave = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvObustave = New System.Data.DataView
        Me.ugrdNeto = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dvNeto = New System.Data.DataView
        Me.ulblNetoPlacaHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ulblPorezIPrirezHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.uebPodloga = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.imlAkcije = New System.Windows.Forms.ImageList(Me.components)
        Me.imlPlusMinus = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RsvrsteobracunaDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.osnovnioo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OBRACUNSKAOSNOVICA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        Me.pnlRadniciUObracunu.SuspendLayout()
        CType(Me.utscRadSRadnicima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utscRadSRadnicima.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.ugrdRadSRadnicima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvRadniciUObracunu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ObracunDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPlatna.SuspendLayout()
        CType(Me.ugrdUkupnoZaIsplatu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlObracunZaglavlje.SuspendLayout()
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrdDoprinosiIz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvDoprinosiIz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrdPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uebPodloga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebPodloga.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(9, 24)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(973, 144)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.UltraComboEditor1)
        Me.UltraGroupBox2.Controls.Add(Me.ucboSifra)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.CheckBox4)
        Me.UltraGroupBox2.Controls.Add(Me.CheckBox3)
        Me.UltraGroupBox2.Controls.Add(Me.CheckBox2)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.mjesecobracuna)
        Me.UltraGroupBox2.Controls.Add(Me.godinaobracuna)
        Me.UltraGroupBox2.Controls.Add(Me.Label2)
        Me.UltraGroupBox2.Controls.Add(Me.Label3)
        Me.UltraGroupBox2.Controls.Add(Me.mjesecisplate)
        Me.UltraGroupBox2.Controls.Add(Me.godinaisplate)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Me.UltraGroupBox2.Controls.Add(Me.tjednifondsati)
        Me.UltraGroupBox2.Controls.Add(Me.Label6)
        Me.UltraGroupBox2.Controls.Add(Me.mjesecnifondsati)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.osnovnioo)
        Me.UltraGroupBox2.Controls.Add(Me.OBRACUNSKAOSNOVICA)
        Me.UltraGroupBox2.Controls.Add(Me.Label10)
        Me.UltraGroupBox2.Controls.Add(Me.CheckBox1)
        Me.UltraGroupBox2.Controls.Add(Me.DATUMOBRACUNASTAZA)
        Me.UltraGroupBox2.Controls.Add(Me.Label13)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 34)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(973, 104)
        Me.UltraGroupBox2.SupportThemes = False
        Me.UltraGroupBox2.TabIndex = 66
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        ValueListItem1.DataValue = "00"
        ValueListItem2.DataValue = "01"
        ValueListItem3.DataValue = "02"
        ValueListItem4.DataValue = "03"
        ValueListItem5.DataValue = "04"
        ValueListItem6.DataValue = "05"
        ValueListItem7.DataValue = "06"
        ValueListItem8.DataValue = "07"
        ValueListItem9.DataValue = "08"
        ValueListItem10.DataValue = "09"
        ValueListItem11.DataValue = "10"
        ValueListItem12.DataValue = "11"
        ValueListItem13.DataValue = "12"
        Me.UltraComboEditor1.Items.Add(ValueListItem1)
        Me.UltraComboEditor1.Items.Add(ValueListItem2)
        Me.UltraComboEditor1.Items.Add(ValueListItem3)
        Me.UltraComboEditor1.Items.Add(ValueListItem4)
        Me.UltraComboEditor1.Items.Add(ValueListItem5)
        Me.UltraComboEditor1.Items.Add(ValueListItem6)
        Me.UltraComboEditor1.Items.Add(ValueListItem7)
        Me.UltraComboEditor1.Items.Add(ValueListItem8)
        Me.UltraComboEditor1.Items.Add(ValueListItem9)
        Me.UltraComboEditor1.Items.Add(ValueListItem10)
        Me.UltraComboEditor1.Items.Add(ValueListItem11)
        Me.UltraComboEditor1.Items.Add(ValueListItem12)
        Me.UltraComboEditor1.Items.Add(ValueListItem13)
        Me.UltraComboEditor1.LimitToList = True
        Me.UltraComboEditor1.Location = New System.Drawing.Point(584, 56)
        Me.UltraComboEditor1.MaxDropDownItems = 13
        Me.UltraComboEditor1.MaxLength = 2
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Nullable = False
        Me.UltraComboEditor1.Size = New System.Drawing.Size(42, 21)
        Me.UltraComboEditor1.TabIndex = 71
        '
        'ucboSifra
        '
        Appearance19.TextHAlign = Infragistics.Win.HAlign.Center
        Me.ucboSifra.ButtonAppearance = Appearance19
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton5.Appearance = Appearance15
        EditorButton5.Text = "..."
        Me.ucboSifra.ButtonsRight.Add(EditorButton5)
        Me.ucboSifra.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboSifra.DataSource = Me.RsvrsteobracunaDataSet1.RSVRSTEOBRACUNA
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboSifra.DisplayLayout.Appearance = Appearance16
        UltraGridColumn1.Header.Caption = "Šifra"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.Header.Caption = "Naziv vrste obračuna"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.ucboSifra.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboSifra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboSifra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.ucboSifra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.ucboSifra.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboSifra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboSifra.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboSifra.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.ucboSifra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboSifra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboSifra.DisplayLayout.Override.CellAppearance = Appearance7
        Me.ucboSifra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboSifra.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ucboSifra.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.ucboSifra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboSifra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.ucboSifra.DisplayLayout.Override.RowAppearance = Appearance10
        Me.ucboSifra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboSifra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.ucboSifra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboSifra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboSifra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboSifra.DisplayMember = "IDRSVRSTEOBRACUNA"
        Me.ucboSifra.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ucboSifra.DropDownWidth = 400
        Me.ucboSifra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboSifra.LimitToList = True
        Me.ucboSifra.Location = New System.Drawing.Point(388, 42)
        Me.ucboSifra.MaxDropDownItems = 20
        Me.ucboSifra.Name = "ucboSifra"
        Me.ucboSifra.Size = New System.Drawing.Size(64, 21)
        Me.ucboSifra.TabIndex = 70
        Me.ucboSifra.ValueMember = "IDRSVRSTEOBRACUNA"
        '
        'RsvrsteobracunaDataSet1
        '
        Me.RsvrsteobracunaDataSet1.DataSetName = "RSVRSTEOBRACUNADataSet"
        Me.RsvrsteobracunaDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.RsvrsteobracunaDataSet1.Namespace = "http://www.tempuri.org/RSVRSTEOBRACUNA"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(260, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 20)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "Vrsta obračuna:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox4
        '
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(474, 70)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox4.TabIndex = 68
        Me.CheckBox4.Text = "olakšice-osiguranja"
        '
        'CheckBox3
        '
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(402, 70)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(70, 20)
        Me.CheckBox3.TabIndex = 67
        Me.CheckBox3.Text = "obustave"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(308, 70)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(92, 20)
        Me.CheckBox2.TabIndex = 66
        Me.CheckBox2.Text = "neto naknade"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 20)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Inicijalno napuni obračun zaduženjima:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(380, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 20)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "/"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Mjesec obračuna:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mjesecobracuna
        '
        Me.mjesecobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.mjesecobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.mjesecobracuna.InputMask = "##"
        Me.mjesecobracuna.Location = New System.Drawing.Point(134, 4)
        Me.mjesecobracuna.MaxValue = "12"
        Me.mjesecobracuna.MinValue = "00"
        Me.mjesecobracuna.Name = "mjesecobracuna"
        Me.mjesecobracuna.Nullable = False
        Me.mjesecobracuna.NullText = ""
        Me.mjesecobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mjesecobracuna.Size = New System.Drawing.Size(28, 20)
        Me.mjesecobracuna.SpinButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.mjesecobracuna.TabIndex = 47
        Me.mjesecobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'godinaobracuna
        '
        Me.godinaobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.godinaobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.godinaobracuna.InputMask = "nnnn"
        Me.godinaobracuna.Location = New System.Drawing.Point(178, 4)
        Me.godinaobracuna.MaxValue = "2100"
        Me.godinaobracuna.MinValue = "2004"
        Me.godinaobracuna.Name = "godinaobracuna"
        Me.godinaobracuna.Nullable = False
        Me.godinaobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.godinaobracuna.Size = New System.Drawing.Size(40, 20)
        Me.godinaobracuna.TabIndex = 49
        Me.godinaobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(162, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 20)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "/"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(268, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 20)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Mjesec isplate:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mjesecisplate
        '
        Me.mjesecisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.mjesecisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.mjesecisplate.InputMask = "##"
        Me.mjesecisplate.Location = New System.Drawing.Point(352, 4)
        Me.mjesecisplate.MaxValue = "12"
        Me.mjesecisplate.MinValue = "01"
        Me.mjesecisplate.Name = "mjesecisplate"
        Me.mjesecisplate.Nullable = False
        Me.mjesecisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mjesecisplate.Size = New System.Drawing.Size(26, 20)
        Me.mjesecisplate.TabIndex = 51
        Me.mjesecisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'godinaisplate
        '
        Me.godinaisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.godinaisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.godinaisplate.InputMask = "####"
        Me.godinaisplate.Location = New System.Drawing.Point(396, 4)
        Me.godinaisplate.MaxValue = "2100"
        Me.godinaisplate.MinValue = "2004"
        Me.godinaisplate.Name = "godinaisplate"
        Me.godinaisplate.Nullable = False
        Me.godinaisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.godinaisplate.Size = New System.Drawing.Size(40, 20)
        Me.godinaisplate.TabIndex = 52
        Me.godinaisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(484, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 20)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Fond sati - tjedni:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tjednifondsati
        '
        Me.tjednifondsati.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.tjednifondsati.EditAs = CType(5, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.tjednifondsati.InputMask = "nn"
        Me.tjednifondsati.Location = New System.Drawing.Point(580, 4)
        Me.tjednifondsati.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.tjednifondsati.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tjednifondsati.Name = "tjednifondsati"
        Me.tjednifondsati.Nullable = False
        Me.tjednifondsati.NullText = ""
        Me.tjednifondsati.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.tjednifondsati.Size = New System.Drawing.Size(26, 20)
        Me.tjednifondsati.TabIndex = 55
        Me.tjednifondsati.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(608, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 20)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "- mjesečni:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mjesecnifondsati
        '
        Me.mjesecnifondsati.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.mjesecnifondsati.EditAs = CType(5, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.mjesecnifondsati.InputMask = "nnn"
        Me.mjesecnifondsati.Location = New System.Drawing.Point(674, 4)
        Me.mjesecnifondsati.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.mjesecnifondsati.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mjesecnifondsati.Name = "mjesecnifondsati"
        Me.mjesecnifondsati.Nullable = False
        Me.mjesecnifondsati.NullText = ""
        Me.mjesecnifondsati.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mjesecnifondsati.Size = New System.Drawing.Size(34, 20)
        Me.mjesecnifondsati.TabIndex = 57
        Me.mjesecnifondsati.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 20)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Osnovni osobni odbitak:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'osnovnioo
        '
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.osnovnioo.Appearance = Appearance12
        Me.osnovnioo.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.osnovnioo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.osnovnioo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.osnovnioo.ForeColor = System.Drawing.Color.MidnightBlue
        Me.osnovnioo.Location = New System.Drawing.Point(134, 26)
        Me.osnovnioo.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.osnovnioo.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.osnovnioo.MinValue = 0
        Me.osnovnioo.Name = "osnovnioo"
        Me.osnovnioo.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.osnovnioo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.osnovnioo.TabIndex = 59
        Me.osnovnioo.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.osnovnioo.Tag = ""
        Me.osnovnioo.Value = 1600
        '
        'OBRACUNSKAOSNOVICA
        '
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OBRACUNSKAOSNOVICA.Appearance = Appearance18
        Me.OBRACUNSKAOSNOVICA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.OBRACUNSKAOSNOVICA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.OBRACUNSKAOSNOVICA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OBRACUNSKAOSNOVICA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OBRACUNSKAOSNOVICA.Location = New System.Drawing.Point(608, 28)
        Me.OBRACUNSKAOSNOVICA.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.OBRACUNSKAOSNOVICA.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.OBRACUNSKAOSNOVICA.MinValue = 0
        Me.OBRACUNSKAOSNOVICA.Name = "OBRACUNSKAOSNOVICA"
        Me.OBRACUNSKAOSNOVICA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.OBRACUNSKAOSNOVICA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.OBRACUNSKAOSNOVICA.TabIndex = 61
        Me.OBRACUNSKAOSNOVICA.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.OBRACUNSKAOSNOVICA.Tag = ""
        Me.OBRACUNSKAOSNOVICA.Value = 1600
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(484, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 20)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "Obračunska osnovica:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(210, 70)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 20)
        Me.CheckBox1.TabIndex = 64
        Me.CheckBox1.Text = "bruto primanja"
        '
        'DATUMOBRACUNASTAZA
        '
        Me.DATUMOBRACUNASTAZA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.DATUMOBRACUNASTAZA.Location = New System.Drawing.Point(134, 48)
        Me.DATUMOBRACUNASTAZA.Name = "DATUMOBRACUNASTAZA"
        Me.DATUMOBRACUNASTAZA.Nullable = False
        Me.DATUMOBRACUNASTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.DATUMOBRACUNASTAZA.Size = New System.Drawing.Size(100, 21)
        Me.DATUMOBRACUNASTAZA.TabIndex = 63
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 20)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "Datum obračuna staža:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.UltraTextEditor1)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.sifraobracuna)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(973, 32)
        Me.UltraGroupBox1.SupportThemes = False
        Me.UltraGroupBox1.TabIndex = 65
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.UltraTextEditor1.Location = New System.Drawing.Point(280, 6)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(460, 21)
        Me.UltraTextEditor1.TabIndex = 47
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(242, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 20)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Opis:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sifraobracuna
        '
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance17
        EditorButton1.ButtonStyle = CType(16, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Text = "Odaberi"
        Me.sifraobracuna.ButtonsRight.Add(EditorButton1)
        Me.sifraobracuna.Location = New System.Drawing.Point(86, 6)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.Size = New System.Drawing.Size(130, 21)
        Me.sifraobracuna.TabIndex = 45
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 20)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Broj obračuna:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraGrid1)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(987, 165)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        Me.UltraExplorerBarContainerControl2.Visible = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Left
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance14
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
