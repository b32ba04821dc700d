Option Strict Off
Option Explicit On

Imports ValleVan.Win.Utility
Imports ValleVan.Win.Data
Imports ValleVan.Reporting.Crystal.Utility
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports ValleVan.Win.Security
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Class frmObracun
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracun))
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AKTIVAN")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIB")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMRODJENJA")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SPOL")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ulica")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("mjesto")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kucnibroj")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADAIDOPCINE")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINARADANAZIVOPCINE")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAIDOPCINE")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJANAZIVOPCINE")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAPRIREZ")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAVBDIOPCINA")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPCINASTANOVANJAZRNOPCINA")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBANKE2")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE1")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE12")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE2")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE22")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE3")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBANKE32")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIBANKE2")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNBANKE2")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TEKUCI2")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBIRNINETO")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJANETO")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJANETO")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATI")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KOEFICIJENT")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAKOSLOBODJENJAODPOREZA")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UZIMAUOBZIROSNOVICEDOPRINOSA")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TJEDNIFONDSATISTAZ")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINESTAZA")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISTAZA")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DANISTAZA")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBENEFICIRANI")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBENEFICIRANI")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPRESTANKARADNOGODNOSA")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJMIROVINSKOG")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJZDRAVSTVENOG")
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MBO")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTITULA")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTITULA")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNOMJESTO")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVRADNOMJESTO")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUCNASPREMA")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUCNASPREMA")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA")
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSTRUKA")
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVSTRUKA")
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDBRACNOSTANJE")
        Dim UltraGridColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVBRACNOSTANJE")
        Dim UltraGridColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDORGDIO")
        Dim UltraGridColumn99 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ORGANIZACIJSKIDIO")
        Dim UltraGridColumn100 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BANKADDIDBANKE")
        Dim UltraGridColumn101 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZIRO")
        Dim UltraGridColumn102 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK4")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK3")
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK2")
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RADNIK_RADNIK1")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN", 0)
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'yearObracunPorezText
        '
        Me.yearObracunPorezText.TabIndex = 5
        Me.yearObracunPorezText.Text = ""
        '
        'yearObracunOdbitakText
        '
        Me.yearObracunOdbitakText.Location = New System.Drawing.Point(216, 16)
        Me.yearObracunOdbitakText.Name = "yearObracunOdbitakText"
        Me.yearObracunOdbitakText.TabIndex = 3
        Me.yearObracunOdbitakText.Text = ""
        '
        'unesiUObracunButton
        '
        Me.unesiUObracunButton.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.unesiUObracunButton.Location = New System.Drawing.Point(8, 32)
        Me.unesiUObracunButton.Name = "unesiUObracunButton"
        Me.unesiUObracunButton.Size = New System.Drawing.Size(168, 24)
        Me.unesiUObracunButton.TabIndex = 14
        Me.unesiUObracunButton.Text = "Unesi u obračun"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(456, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Razlika"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'yearDiffNetoText
        '
        Me.yearDiffNetoText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearDiffNetoText.Location = New System.Drawing.Point(728, 40)
        Me.yearDiffNetoText.Name = "yearDiffNetoText"
        Me.yearDiffNetoText.ReadOnly = True
        Me.yearDiffNetoText.TabIndex = 12
        Me.yearDiffNetoText.Text = ""
        '
        'yearDiffPrirezText
        '
        Me.yearDiffPrirezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearDiffPrirezText.Location = New System.Drawing.Point(632, 40)
        Me.yearDiffPrirezText.Name = "yearDiffPrirezText"
        Me.yearDiffPrirezText.ReadOnly = True
        Me.yearDiffPrirezText.Size = New System.Drawing.Size(72, 20)
        Me.yearDiffPrirezText.TabIndex = 11
        Me.yearDiffPrirezText.Text = ""
        '
        'yearDiffPorezText
        '
        Me.yearDiffPorezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearDiffPorezText.Location = New System.Drawing.Point(552, 40)
        Me.yearDiffPorezText.Name = "yearDiffPorezText"
        Me.yearDiffPorezText.ReadOnly = True
        Me.yearDiffPorezText.Size = New System.Drawing.Size(72, 20)
        Me.yearDiffPorezText.TabIndex = 10
        Me.yearDiffPorezText.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(252, Byte), CType(252, Byte), CType(252, Byte))
        Me.GroupBox4.Controls.Add(Me.yearOsnovicaText)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.yearOlaksiceText)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.yearNetoText)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.yearPrirezText)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.yearPorezText)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.yearOdbitakText)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.yearBrutoText)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.yearDoprinosiText)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(834, 56)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Godišnji saldo"
        '
        'yearOsnovicaText
        '
        Me.yearOsnovicaText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearOsnovicaText.Location = New System.Drawing.Point(448, 32)
        Me.yearOsnovicaText.Name = "yearOsnovicaText"
        Me.yearOsnovicaText.ReadOnly = True
        Me.yearOsnovicaText.TabIndex = 13
        Me.yearOsnovicaText.Text = ""
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(448, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 16)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Porezna osnovica"
        '
        'yearOlaksiceText
        '
        Me.yearOlaksiceText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearOlaksiceText.Location = New System.Drawing.Point(320, 32)
        Me.yearOlaksiceText.Name = "yearOlaksiceText"
        Me.yearOlaksiceText.ReadOnly = True
        Me.yearOlaksiceText.TabIndex = 11
        Me.yearOlaksiceText.Text = ""
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(320, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 16)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "Olakšice"
        '
        'yearNetoText
        '
        Me.yearNetoText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearNetoText.Location = New System.Drawing.Point(728, 32)
        Me.yearNetoText.Name = "yearNetoText"
        Me.yearNetoText.ReadOnly = True
        Me.yearNetoText.TabIndex = 9
        Me.yearNetoText.Text = ""
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(728, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 16)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Neto"
        '
        'yearPrirezText
        '
        Me.yearPrirezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearPrirezText.Location = New System.Drawing.Point(632, 32)
        Me.yearPrirezText.Name = "yearPrirezText"
        Me.yearPrirezText.ReadOnly = True
        Me.yearPrirezText.Size = New System.Drawing.Size(72, 20)
        Me.yearPrirezText.TabIndex = 7
        Me.yearPrirezText.Text = ""
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(632, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Prirez"
        '
        'yearPorezText
        '
        Me.yearPorezText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearPorezText.Location = New System.Drawing.Point(552, 32)
        Me.yearPorezText.Name = "yearPorezText"
        Me.yearPorezText.ReadOnly = True
        Me.yearPorezText.Size = New System.Drawing.Size(72, 20)
        Me.yearPorezText.TabIndex = 5
        Me.yearPorezText.Text = ""
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(552, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Porez"
        '
        'yearOdbitakText
        '
        Me.yearOdbitakText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearOdbitakText.Location = New System.Drawing.Point(216, 32)
        Me.yearOdbitakText.Name = "yearOdbitakText"
        Me.yearOdbitakText.ReadOnly = True
        Me.yearOdbitakText.TabIndex = 3
        Me.yearOdbitakText.Text = ""
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(224, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 16)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Osobni odbitak"
        '
        'yearBrutoText
        '
        Me.yearBrutoText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearBrutoText.Location = New System.Drawing.Point(8, 32)
        Me.yearBrutoText.Name = "yearBrutoText"
        Me.yearBrutoText.ReadOnly = True
        Me.yearBrutoText.TabIndex = 1
        Me.yearBrutoText.Text = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(8, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Bruto"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(112, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 16)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Doprinosi iz Bruto"
        '
        'yearDoprinosiText
        '
        Me.yearDoprinosiText.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.yearDoprinosiText.Location = New System.Drawing.Point(112, 32)
        Me.yearDoprinosiText.Name = "yearDoprinosiText"
        Me.yearDoprinosiText.ReadOnly = True
        Me.yearDoprinosiText.TabIndex = 3
        Me.yearDoprinosiText.Text = ""
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1162, 579)
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ubtnRadniciZaObracunResetiraj)
        Me.GroupBox2.Controls.Add(Me.rbtnParametriSviRadnici)
        Me.GroupBox2.Controls.Add(Me.rbtnParametriSamoAktivniRadnici)
        Me.GroupBox2.Controls.Add(Me.ubtnRadniciZaObracunMakniOznake)
        Me.GroupBox2.Controls.Add(Me.ubtnRadniciZaObracunOznaciSve)
        Me.GroupBox2.Controls.Add(Me.UltraGrid1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 170)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1156, 364)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Radnici za obračun"
        '
        'ubtnRadniciZaObracunResetiraj
        '
        Me.ubtnRadniciZaObracunResetiraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance83.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance83.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance83.FontData.UnderlineAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.Black
        Appearance83.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        Appearance83.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ubtnRadniciZaObracunResetiraj.Appearance = Appearance83
        Me.ubtnRadniciZaObracunResetiraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ubtnRadniciZaObracunResetiraj.ImageSize = New System.Drawing.Size(17, 15)
        Me.ubtnRadniciZaObracunResetiraj.Location = New System.Drawing.Point(1126, 19)
        Me.ubtnRadniciZaObracunResetiraj.Name = "ubtnRadniciZaObracunResetiraj"
        Me.ubtnRadniciZaObracunResetiraj.ShowFocusRect = False
        Me.ubtnRadniciZaObracunResetiraj.Size = New System.Drawing.Size(24, 18)
        Me.ubtnRadniciZaObracunResetiraj.TabIndex = 212
        Me.ubtnRadniciZaObracunResetiraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rbtnParametriSviRadnici
        '
        Me.rbtnParametriSviRadnici.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rbtnParametriSviRadnici.Location = New System.Drawing.Point(340, 19)
        Me.rbtnParametriSviRadnici.Name = "rbtnParametriSviRadnici"
        Me.rbtnParametriSviRadnici.Size = New System.Drawing.Size(78, 18)
        Me.rbtnParametriSviRadnici.TabIndex = 67
        Me.rbtnParametriSviRadnici.Text = "svi radnici"
        '
        'rbtnParametriSamoAktivniRadnici
        '
        Me.rbtnParametriSamoAktivniRadnici.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rbtnParametriSamoAktivniRadnici.Checked = True
        Me.rbtnParametriSamoAktivniRadnici.Location = New System.Drawing.Point(244, 19)
        Me.rbtnParametriSamoAktivniRadnici.Name = "rbtnParametriSamoAktivniRadnici"
        Me.rbtnParametriSamoAktivniRadnici.Size = New System.Drawing.Size(90, 18)
        Me.rbtnParametriSamoAktivniRadnici.TabIndex = 66
        Me.rbtnParametriSamoAktivniRadnici.TabStop = True
        Me.rbtnParametriSamoAktivniRadnici.Text = "samo aktivni"
        '
        'ubtnRadniciZaObracunMakniOznake
        '
        Appearance84.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance84.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance84.FontData.UnderlineAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.Black
        Appearance84.Image = 5
        Appearance84.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciZaObracunMakniOznake.Appearance = Appearance84
        Me.ubtnRadniciZaObracunMakniOznake.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ubtnRadniciZaObracunMakniOznake.ImageList = Me.imlOznake
        Me.ubtnRadniciZaObracunMakniOznake.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciZaObracunMakniOznake.Location = New System.Drawing.Point(102, 19)
        Me.ubtnRadniciZaObracunMakniOznake.Name = "ubtnRadniciZaObracunMakniOznake"
        Me.ubtnRadniciZaObracunMakniOznake.ShowFocusRect = False
        Me.ubtnRadniciZaObracunMakniOznake.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciZaObracunMakniOznake.TabIndex = 65
        Me.ubtnRadniciZaObracunMakniOznake.Text = "Makni oznake"
        Me.ubtnRadniciZaObracunMakniOznake.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'imlOznake
        '
        Me.imlOznake.ImageSize = New System.Drawing.Size(11, 11)
        Me.imlOznake.ImageStream = CType(resources.GetObject("imlOznake.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlOznake.TransparentColor = System.Drawing.Color.Transparent
        '
        'ubtnRadniciZaObracunOznaciSve
        '
        Appearance85.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance85.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance85.FontData.UnderlineAsString = "True"
        Appearance85.ForeColor = System.Drawing.Color.Black
        Appearance85.Image = 4
        Appearance85.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.ubtnRadniciZaObracunOznaciSve.Appearance = Appearance85
        Me.ubtnRadniciZaObracunOznaciSve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ubtnRadniciZaObracunOznaciSve.ImageList = Me.imlOznake
        Me.ubtnRadniciZaObracunOznaciSve.ImageSize = New System.Drawing.Size(11, 11)
        Me.ubtnRadniciZaObracunOznaciSve.Location = New System.Drawing.Point(10, 19)
        Me.ubtnRadniciZaObracunOznaciSve.Name = "ubtnRadniciZaObracunOznaciSve"
        Me.ubtnRadniciZaObracunOznaciSve.ShowFocusRect = False
        Me.ubtnRadniciZaObracunOznaciSve.Size = New System.Drawing.Size(90, 18)
        Me.ubtnRadniciZaObracunOznaciSve.TabIndex = 64
        Me.ubtnRadniciZaObracunOznaciSve.Text = "Označi sve"
        Me.ubtnRadniciZaObracunOznaciSve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataSource = Me.DataView1
        Appearance86.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance86.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance86.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance86
        UltraGridColumn33.Header.VisiblePosition = 0
        UltraGridColumn34.Header.VisiblePosition = 64
        UltraGridColumn35.Header.VisiblePosition = 1
        UltraGridColumn36.Header.VisiblePosition = 2
        UltraGridColumn37.Header.VisiblePosition = 3
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn39.Header.VisiblePosition = 4
        UltraGridColumn40.Header.VisiblePosition = 6
        UltraGridColumn41.Header.VisiblePosition = 7
        UltraGridColumn42.Header.VisiblePosition = 9
        UltraGridColumn43.Header.VisiblePosition = 8
        UltraGridColumn44.Header.VisiblePosition = 10
        UltraGridColumn45.Header.VisiblePosition = 11
        UltraGridColumn46.Header.VisiblePosition = 12
        UltraGridColumn47.Header.VisiblePosition = 13
        UltraGridColumn48.Header.VisiblePosition = 14
        UltraGridColumn49.Header.VisiblePosition = 15
        UltraGridColumn50.Header.VisiblePosition = 16
        UltraGridColumn51.Header.VisiblePosition = 17
        UltraGridColumn52.Header.VisiblePosition = 18
        UltraGridColumn53.Header.VisiblePosition = 19
        UltraGridColumn54.Header.VisiblePosition = 21
        UltraGridColumn55.Header.VisiblePosition = 20
        UltraGridColumn56.Header.VisiblePosition = 24
        UltraGridColumn57.Header.VisiblePosition = 22
        UltraGridColumn58.Header.VisiblePosition = 27
        UltraGridColumn59.Header.VisiblePosition = 23
        UltraGridColumn60.Header.VisiblePosition = 30
        UltraGridColumn61.Header.VisiblePosition = 25
        UltraGridColumn62.Header.VisiblePosition = 33
        UltraGridColumn63.Header.VisiblePosition = 26
        UltraGridColumn64.Header.VisiblePosition = 36
        UltraGridColumn65.Header.VisiblePosition = 28
        UltraGridColumn66.Header.VisiblePosition = 39
        UltraGridColumn67.Header.VisiblePosition = 62
        UltraGridColumn68.Header.VisiblePosition = 29
        UltraGridColumn69.Header.VisiblePosition = 32
        UltraGridColumn70.Header.VisiblePosition = 42
        UltraGridColumn71.Header.VisiblePosition = 44
        UltraGridColumn72.Header.VisiblePosition = 41
        UltraGridColumn73.Header.VisiblePosition = 67
        UltraGridColumn74.Header.VisiblePosition = 63
        UltraGridColumn75.Header.VisiblePosition = 43
        UltraGridColumn76.Header.VisiblePosition = 57
        UltraGridColumn77.Header.VisiblePosition = 58
        UltraGridColumn78.Header.VisiblePosition = 59
        UltraGridColumn79.Header.VisiblePosition = 60
        UltraGridColumn80.Header.VisiblePosition = 38
        UltraGridColumn81.Header.VisiblePosition = 40
        UltraGridColumn82.Header.VisiblePosition = 61
        UltraGridColumn83.Header.VisiblePosition = 34
        UltraGridColumn84.Header.VisiblePosition = 35
        UltraGridColumn85.Header.VisiblePosition = 37
        UltraGridColumn86.Header.VisiblePosition = 47
        UltraGridColumn87.Header.VisiblePosition = 48
        UltraGridColumn88.Header.VisiblePosition = 49
        UltraGridColumn89.Header.VisiblePosition = 50
        UltraGridColumn90.Header.VisiblePosition = 51
        UltraGridColumn91.Header.VisiblePosition = 52
        UltraGridColumn92.Header.VisiblePosition = 53
        UltraGridColumn93.Header.VisiblePosition = 54
        UltraGridColumn94.Header.VisiblePosition = 55
        UltraGridColumn95.Header.VisiblePosition = 56
        UltraGridColumn96.Header.VisiblePosition = 65
        UltraGridColumn97.Header.VisiblePosition = 66
        UltraGridColumn98.Header.VisiblePosition = 45
        UltraGridColumn99.Header.VisiblePosition = 46
        UltraGridColumn100.Header.VisiblePosition = 68
        UltraGridColumn101.Header.VisiblePosition = 69
        UltraGridColumn102.Header.VisiblePosition = 70
        UltraGridColumn103.Header.VisiblePosition = 71
        UltraGridColumn104.Header.VisiblePosition = 72
        UltraGridColumn106.Header.VisiblePosition = 73
        UltraGridColumn105.DataType = GetType(Boolean)
        UltraGridColumn105.Header.Caption = "Označen"
        UltraGridColumn105.Header.Fixed = True
        UltraGridColumn105.Header.VisiblePosition = 31
        UltraGridColumn105.LockedWidth = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn96, UltraGridColumn97, UltraGridColumn98, UltraGridColumn99, UltraGridColumn100, UltraGridColumn101, UltraGridColumn102, UltraGridColumn103, UltraGridColumn104, UltraGridColumn106, UltraGridColumn105})
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.FontData.Name = "Verdana"
        Appearance87.FontData.SizeInPoints = 8.0!
        Appearance87.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance87
        Appearance88.BackColor = System.Drawing.Color.MidnightBlue
        Appearance88.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance89
        Appearance90.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.Color.CadetBlue
        Appearance91.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance91
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance92.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance92.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance92.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance93.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance93.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance93
        Appearance94.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance94
        Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(8, 18)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1142, 339)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "*"
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DataView1
        '
        Me.DataView1.Table = Me.RadnikDataSet1.RADNIK
        '
        'RadnikDataSet1
        '
        Me.RadnikDataSet1.DataSetName = "RADNIKDataSet"
        Me.RadnikDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.RadnikDataSet1.Namespace = "http://www.tempuri.org/RADNIK"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.ubtnZapocniObracun)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 536)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1156, 42)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'ubtnZapocniObracun
        '
        Me.ubtnZapocniObracun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance95.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance95.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance95.FontData.UnderlineAsString = "False"
        Appearance95.ForeColor = System.Drawing.Color.Black
        Appearance95.Image = CType(resources.GetObject("Appearance95.Image"), Object)
        Appearance95.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ubtnZapocniObracun.Appearance = Appearance95
        Me.ubtnZapocniObracun.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ubtnZapocniObracun.ImageSize = New System.Drawing.Size(14, 13)
        Me.ubtnZapocniObracun.Location = New System.Drawing.Point(880, 12)
        Me.ubtnZapocniObracun.Name = "ubtnZapocniObracun"
        Me.ubtnZapocniObracun.ShowFocusRect = False
        Me.ubtnZapocniObracun.Size = New System.Drawing.Size(270, 24)
        Me.ubtnZapocniObracun.TabIndex = 65
        Me.ubtnZapocniObracun.Text = "F9 - Započni obračun s označenim radnicima"
        Me.ubtnZapocniObracun.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkVolonterskiRad)
        Me.GroupBox1.Controls.Add(Me.chkKrizniPorez)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.infrTxtOpis)
        Me.GroupBox1.Controls.Add(Me.optKreditne)
        Me.GroupBox1.Controls.Add(Me.optFiksne)
        Me.GroupBox1.Controls.Add(Me.optPostotne)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.chkNapuniNetoElemente)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.sifraobracuna)
        Me.GroupBox1.Controls.Add(Me.godinaisplate)
        Me.GroupBox1.Controls.Add(Me.DATUMOBRACUNASTAZA)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.OBRACUNSKAOSNOVICA)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.mjesecisplate)
        Me.GroupBox1.Controls.Add(Me.godinaobracuna)
        Me.GroupBox1.Controls.Add(Me.mjesecobracuna)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.osnovnioo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.mjesecnifondsati)
        Me.GroupBox1.Controls.Add(Me.tjednifondsati)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1156, 164)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri obračuna"
        '
        'chkVolonterskiRad
        '
        Me.chkVolonterskiRad.Location = New System.Drawing.Point(516, 66)
        Me.chkVolonterskiRad.Name = "chkVolonterskiRad"
        Me.chkVolonterskiRad.Size = New System.Drawing.Size(204, 20)
        Me.chkVolonterskiRad.TabIndex = 54
        Me.chkVolonterskiRad.Text = "Obračun volonterskog rada"
        '
        'chkKrizniPorez
        '
        Me.chkKrizniPorez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkKrizniPorez.ForeColor = System.Drawing.Color.Red
        Me.chkKrizniPorez.Location = New System.Drawing.Point(516, 42)
        Me.chkKrizniPorez.Name = "chkKrizniPorez"
        Me.chkKrizniPorez.Size = New System.Drawing.Size(202, 22)
        Me.chkKrizniPorez.TabIndex = 53
        Me.chkKrizniPorez.Text = "Obračunaj Poseban (krizni) porez"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "Svrha obračuna:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'infrTxtOpis
        '
        Me.infrTxtOpis.Location = New System.Drawing.Point(100, 138)
        Me.infrTxtOpis.Name = "infrTxtOpis"
        Me.infrTxtOpis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.infrTxtOpis.Size = New System.Drawing.Size(722, 20)
        Me.infrTxtOpis.TabIndex = 51
        '
        'optKreditne
        '
        Me.optKreditne.Checked = True
        Me.optKreditne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optKreditne.Location = New System.Drawing.Point(754, 112)
        Me.optKreditne.Name = "optKreditne"
        Me.optKreditne.Size = New System.Drawing.Size(66, 22)
        Me.optKreditne.TabIndex = 50
        Me.optKreditne.Text = "kreditne"
        '
        'optFiksne
        '
        Me.optFiksne.Checked = True
        Me.optFiksne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optFiksne.Location = New System.Drawing.Point(696, 112)
        Me.optFiksne.Name = "optFiksne"
        Me.optFiksne.Size = New System.Drawing.Size(56, 22)
        Me.optFiksne.TabIndex = 49
        Me.optFiksne.Text = "fiksne"
        '
        'optPostotne
        '
        Me.optPostotne.Checked = True
        Me.optPostotne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optPostotne.Location = New System.Drawing.Point(626, 112)
        Me.optPostotne.Name = "optPostotne"
        Me.optPostotne.Size = New System.Drawing.Size(68, 22)
        Me.optPostotne.TabIndex = 48
        Me.optPostotne.Text = "postotne"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(430, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(194, 20)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Vrste obustava koje se obračunavaju:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNapuniNetoElemente
        '
        Me.chkNapuniNetoElemente.Checked = True
        Me.chkNapuniNetoElemente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNapuniNetoElemente.Location = New System.Drawing.Point(318, 114)
        Me.chkNapuniNetoElemente.Name = "chkNapuniNetoElemente"
        Me.chkNapuniNetoElemente.Size = New System.Drawing.Size(108, 22)
        Me.chkNapuniNetoElemente.TabIndex = 46
        Me.chkNapuniNetoElemente.Text = "neto elemenata"
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(206, 114)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(108, 22)
        Me.CheckBox1.TabIndex = 43
        Me.CheckBox1.Text = "bruto elemenata"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 20)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Napuni obračun stalnim zaduženjima:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(428, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 20)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "/"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sifraobracuna
        '
        Appearance59.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance59
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        EditorButton2.Text = "Odaberi postojeći"
        Me.sifraobracuna.ButtonsRight.Add(EditorButton2)
        Me.sifraobracuna.Location = New System.Drawing.Point(142, 18)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.Size = New System.Drawing.Size(204, 21)
        Me.sifraobracuna.TabIndex = 1
        Me.sifraobracuna.Text = "(novi)"
        '
        'godinaisplate
        '
        Me.godinaisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.godinaisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[Integer]
        Me.godinaisplate.InputMask = "####"
        Me.godinaisplate.Location = New System.Drawing.Point(444, 42)
        Me.godinaisplate.MaxValue = "2100"
        Me.godinaisplate.MinValue = "2004"
        Me.godinaisplate.Name = "godinaisplate"
        Me.godinaisplate.Nullable = False
        Me.godinaisplate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.godinaisplate.Size = New System.Drawing.Size(40, 20)
        Me.godinaisplate.TabIndex = 10
        Me.godinaisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'DATUMOBRACUNASTAZA
        '
        Me.DATUMOBRACUNASTAZA.DateTime = New Date(2006, 11, 1, 0, 0, 0, 0)
        Me.DATUMOBRACUNASTAZA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.DATUMOBRACUNASTAZA.Location = New System.Drawing.Point(648, 90)
        Me.DATUMOBRACUNASTAZA.Name = "DATUMOBRACUNASTAZA"
        Me.DATUMOBRACUNASTAZA.Nullable = False
        Me.DATUMOBRACUNASTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.DATUMOBRACUNASTAZA.Size = New System.Drawing.Size(100, 21)
        Me.DATUMOBRACUNASTAZA.TabIndex = 20
        Me.DATUMOBRACUNASTAZA.Value = New Date(2006, 11, 1, 0, 0, 0, 0)
    End Sub
End Class
