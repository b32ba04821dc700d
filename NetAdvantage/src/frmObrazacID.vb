Imports ValleVanLibrary.Security
Imports ValleVanLibrary
Imports ValleVan.Resources.ResIzvjestaji
Imports ValleVan.Win.Helper
Imports VGHelper
Imports System.Data.SqlClient
Imports System.Globalization
Imports Infragistics.Win

Partial Public Class frmObrazacID
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObrazacID))
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DETALJI", -1)
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDIDOBRASCA")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("REDNIBROJ", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOPCINE")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOPCINE")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNANIPOREZ")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNANIPRIREZ")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNANOUKUPNO")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings8 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRACUNANIPOREZ", 4, True, "DETALJI", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRACUNANIPOREZ", 4, True)
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings9 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRACUNANIPRIREZ", 5, True, "DETALJI", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRACUNANIPRIREZ", 5, True)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings10 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "OBRACUNANOUKUPNO", 6, True, "DETALJI", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "OBRACUNANOUKUPNO", 6, True)
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.OIBlabelUTxt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGodina = New System.Windows.Forms.Label
        Me.lblMjesec = New System.Windows.Forms.Label
        Me.utxtIdentifikator = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DsIDObrazac1 = New dsIDObrazac
        Me.utxtMaticniBroj = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.utxtAdresa = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.utxtNazivFirme = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.udteDatumSastavljanja = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.unueRedakIII_5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_4_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_4_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_3_3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_3_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_3_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_2_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_2_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_1_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakIII_1_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_8 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_7 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_6_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_6_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_2_3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_2_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_2_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_1_3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_1_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_1_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueRedakII_1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.utabPodloga = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.daZaglavlje = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.daDetalji = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkVolonterskiRad = New System.Windows.Forms.CheckBox
        Me.rbtnObracun = New System.Windows.Forms.RadioButton
        Me.rbtnMjesec = New System.Windows.Forms.RadioButton
        Me.btnGeneriraj = New Infragistics.Win.Misc.UltraButton
        Me.godinaisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.btnIzborObracuna = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.mjesecisplate = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.sifraobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.btnIspis = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.OIBlabelUTxt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtIdentifikator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsIDObrazac1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtMaticniBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtNazivFirme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udteDatumSastavljanja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakIII_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_6_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_6_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueRedakII_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utabPodloga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utabPodloga.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(2, 27)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(858, 825)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.OIBlabelUTxt)
        Me.Panel1.Controls.Add(Me.lblGodina)
        Me.Panel1.Controls.Add(Me.lblMjesec)
        Me.Panel1.Controls.Add(Me.utxtIdentifikator)
        Me.Panel1.Controls.Add(Me.utxtMaticniBroj)
        Me.Panel1.Controls.Add(Me.utxtAdresa)
        Me.Panel1.Controls.Add(Me.utxtNazivFirme)
        Me.Panel1.Controls.Add(Me.udteDatumSastavljanja)
        Me.Panel1.Controls.Add(Me.unueRedakIII_5)
        Me.Panel1.Controls.Add(Me.unueRedakIII_4_2)
        Me.Panel1.Controls.Add(Me.unueRedakIII_4_1)
        Me.Panel1.Controls.Add(Me.unueRedakIII_3_3)
        Me.Panel1.Controls.Add(Me.unueRedakIII_3_2)
        Me.Panel1.Controls.Add(Me.unueRedakIII_3_1)
        Me.Panel1.Controls.Add(Me.unueRedakIII_2_2)
        Me.Panel1.Controls.Add(Me.unueRedakIII_2_1)
        Me.Panel1.Controls.Add(Me.unueRedakIII_1_2)
        Me.Panel1.Controls.Add(Me.unueRedakIII_1_1)
        Me.Panel1.Controls.Add(Me.unueRedakII_8)
        Me.Panel1.Controls.Add(Me.unueRedakII_7)
        Me.Panel1.Controls.Add(Me.unueRedakII_6_2)
        Me.Panel1.Controls.Add(Me.unueRedakII_6_1)
        Me.Panel1.Controls.Add(Me.unueRedakII_6)
        Me.Panel1.Controls.Add(Me.unueRedakII_5)
        Me.Panel1.Controls.Add(Me.unueRedakII_4)
        Me.Panel1.Controls.Add(Me.unueRedakII_3)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_2_3)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_2_2)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_2_1)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_2)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_1_3)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_1_2)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_1_1)
        Me.Panel1.Controls.Add(Me.unueRedakII_2_1)
        Me.Panel1.Controls.Add(Me.unueRedakII_2)
        Me.Panel1.Controls.Add(Me.unueRedakII_1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(2, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(854, 816)
        Me.Panel1.TabIndex = 0
        '
        'OIBlabelUTxt
        '
        Me.OIBlabelUTxt.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.OIBlabelUTxt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OIBlabelUTxt.Location = New System.Drawing.Point(56, 156)
        Me.OIBlabelUTxt.MaxLength = 100
        Me.OIBlabelUTxt.Name = "OIBlabelUTxt"
        Me.OIBlabelUTxt.Size = New System.Drawing.Size(194, 20)
        Me.OIBlabelUTxt.TabIndex = 39
        Me.OIBlabelUTxt.Text = "OIB"
        Me.OIBlabelUTxt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblGodina
        '
        Me.lblGodina.BackColor = System.Drawing.Color.White
        Me.lblGodina.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblGodina.Location = New System.Drawing.Point(586, 50)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(58, 18)
        Me.lblGodina.TabIndex = 38
        Me.lblGodina.Text = "_____"
        Me.lblGodina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMjesec
        '
        Me.lblMjesec.BackColor = System.Drawing.Color.White
        Me.lblMjesec.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMjesec.Location = New System.Drawing.Point(424, 50)
        Me.lblMjesec.Name = "lblMjesec"
        Me.lblMjesec.Size = New System.Drawing.Size(110, 18)
        Me.lblMjesec.TabIndex = 37
        Me.lblMjesec.Text = "____________"
        Me.lblMjesec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'utxtIdentifikator
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.utxtIdentifikator.Appearance = Appearance1
        Me.utxtIdentifikator.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.utxtIdentifikator.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.IDENTIFIKATOR"))
        Me.utxtIdentifikator.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.utxtIdentifikator.Location = New System.Drawing.Point(672, 180)
        Me.utxtIdentifikator.MaxLength = 2
        Me.utxtIdentifikator.Name = "utxtIdentifikator"
        Me.utxtIdentifikator.Size = New System.Drawing.Size(36, 16)
        Me.utxtIdentifikator.TabIndex = 3
        Me.utxtIdentifikator.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DsIDObrazac1
        '
        Me.DsIDObrazac1.DataSetName = "dsIDObrazac"
        Me.DsIDObrazac1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'utxtMaticniBroj
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.utxtMaticniBroj.Appearance = Appearance2
        Me.utxtMaticniBroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.utxtMaticniBroj.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.MATICNIBROJ"))
        Me.utxtMaticniBroj.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.utxtMaticniBroj.Location = New System.Drawing.Point(564, 158)
        Me.utxtMaticniBroj.MaxLength = 13
        Me.utxtMaticniBroj.Name = "utxtMaticniBroj"
        Me.utxtMaticniBroj.Size = New System.Drawing.Size(144, 16)
        Me.utxtMaticniBroj.TabIndex = 2
        Me.utxtMaticniBroj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utxtAdresa
        '
        Me.utxtAdresa.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.utxtAdresa.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.PUNAADRESA"))
        Me.utxtAdresa.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.utxtAdresa.Location = New System.Drawing.Point(260, 138)
        Me.utxtAdresa.MaxLength = 100
        Me.utxtAdresa.Name = "utxtAdresa"
        Me.utxtAdresa.Size = New System.Drawing.Size(446, 16)
        Me.utxtAdresa.TabIndex = 1
        Me.utxtAdresa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'utxtNazivFirme
        '
        Me.utxtNazivFirme.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.utxtNazivFirme.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.NAZIVFIRME"))
        Me.utxtNazivFirme.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.utxtNazivFirme.Location = New System.Drawing.Point(262, 118)
        Me.utxtNazivFirme.MaxLength = 100
        Me.utxtNazivFirme.Name = "utxtNazivFirme"
        Me.utxtNazivFirme.Size = New System.Drawing.Size(446, 16)
        Me.utxtNazivFirme.TabIndex = 0
        Me.utxtNazivFirme.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'udteDatumSastavljanja
        '
        Me.udteDatumSastavljanja.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.DATUMSASTAVLJANJA"))
        Me.udteDatumSastavljanja.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.udteDatumSastavljanja.Location = New System.Drawing.Point(154, 822)
        Me.udteDatumSastavljanja.Name = "udteDatumSastavljanja"
        Me.udteDatumSastavljanja.Size = New System.Drawing.Size(100, 22)
        Me.udteDatumSastavljanja.TabIndex = 36
        '
        'unueRedakIII_5
        '
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_5.Appearance = Appearance3
        Me.unueRedakIII_5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_5.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_5"))
        Me.unueRedakIII_5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_5.Location = New System.Drawing.Point(600, 798)
        Me.unueRedakIII_5.MaskInput = "{LOC}n,nnn,nnn,nnn"
        Me.unueRedakIII_5.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_5.MinValue = 0
        Me.unueRedakIII_5.Name = "unueRedakIII_5"
        Me.unueRedakIII_5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_5.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_5.TabIndex = 35
        Me.unueRedakIII_5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_5.Tag = ""
        Me.unueRedakIII_5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_4_2
        '
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_4_2.Appearance = Appearance4
        Me.unueRedakIII_4_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_4_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_4_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_4_2"))
        Me.unueRedakIII_4_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_4_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_4_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_4_2.Location = New System.Drawing.Point(600, 780)
        Me.unueRedakIII_4_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_4_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_4_2.MinValue = 0
        Me.unueRedakIII_4_2.Name = "unueRedakIII_4_2"
        Me.unueRedakIII_4_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_4_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_4_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_4_2.TabIndex = 34
        Me.unueRedakIII_4_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_4_2.Tag = ""
        Me.unueRedakIII_4_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_4_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_4_1
        '
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_4_1.Appearance = Appearance5
        Me.unueRedakIII_4_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_4_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_4_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_4_1"))
        Me.unueRedakIII_4_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_4_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_4_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_4_1.Location = New System.Drawing.Point(600, 762)
        Me.unueRedakIII_4_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_4_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_4_1.MinValue = 0
        Me.unueRedakIII_4_1.Name = "unueRedakIII_4_1"
        Me.unueRedakIII_4_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_4_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_4_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_4_1.TabIndex = 33
        Me.unueRedakIII_4_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_4_1.Tag = ""
        Me.unueRedakIII_4_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_4_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_3_3
        '
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_3_3.Appearance = Appearance6
        Me.unueRedakIII_3_3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_3_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_3_3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_3_3"))
        Me.unueRedakIII_3_3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_3_3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_3_3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_3_3.Location = New System.Drawing.Point(600, 726)
        Me.unueRedakIII_3_3.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_3_3.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_3_3.MinValue = 0
        Me.unueRedakIII_3_3.Name = "unueRedakIII_3_3"
        Me.unueRedakIII_3_3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_3_3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_3_3.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_3_3.TabIndex = 31
        Me.unueRedakIII_3_3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_3_3.Tag = ""
        Me.unueRedakIII_3_3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_3_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_3_2
        '
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_3_2.Appearance = Appearance7
        Me.unueRedakIII_3_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_3_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_3_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_3_2"))
        Me.unueRedakIII_3_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_3_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_3_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_3_2.Location = New System.Drawing.Point(600, 708)
        Me.unueRedakIII_3_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_3_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_3_2.MinValue = 0
        Me.unueRedakIII_3_2.Name = "unueRedakIII_3_2"
        Me.unueRedakIII_3_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_3_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_3_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_3_2.TabIndex = 30
        Me.unueRedakIII_3_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_3_2.Tag = ""
        Me.unueRedakIII_3_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_3_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_3_1
        '
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_3_1.Appearance = Appearance8
        Me.unueRedakIII_3_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_3_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_3_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_3_1"))
        Me.unueRedakIII_3_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_3_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_3_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_3_1.Location = New System.Drawing.Point(600, 690)
        Me.unueRedakIII_3_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_3_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_3_1.MinValue = 0
        Me.unueRedakIII_3_1.Name = "unueRedakIII_3_1"
        Me.unueRedakIII_3_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_3_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_3_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_3_1.TabIndex = 29
        Me.unueRedakIII_3_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_3_1.Tag = ""
        Me.unueRedakIII_3_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_3_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_2_2
        '
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_2_2.Appearance = Appearance9
        Me.unueRedakIII_2_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_2_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_2_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_2_2"))
        Me.unueRedakIII_2_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_2_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_2_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_2_2.Location = New System.Drawing.Point(600, 654)
        Me.unueRedakIII_2_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_2_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_2_2.MinValue = 0
        Me.unueRedakIII_2_2.Name = "unueRedakIII_2_2"
        Me.unueRedakIII_2_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_2_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_2_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_2_2.TabIndex = 27
        Me.unueRedakIII_2_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_2_2.Tag = ""
        Me.unueRedakIII_2_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_2_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_2_1
        '
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_2_1.Appearance = Appearance10
        Me.unueRedakIII_2_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_2_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_2_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_2_1"))
        Me.unueRedakIII_2_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_2_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_2_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_2_1.Location = New System.Drawing.Point(600, 636)
        Me.unueRedakIII_2_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_2_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_2_1.MinValue = 0
        Me.unueRedakIII_2_1.Name = "unueRedakIII_2_1"
        Me.unueRedakIII_2_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_2_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_2_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_2_1.TabIndex = 26
        Me.unueRedakIII_2_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_2_1.Tag = ""
        Me.unueRedakIII_2_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_2_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_1_2
        '
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_1_2.Appearance = Appearance11
        Me.unueRedakIII_1_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_1_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_1_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_1_2"))
        Me.unueRedakIII_1_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_1_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_1_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_1_2.Location = New System.Drawing.Point(600, 600)
        Me.unueRedakIII_1_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_1_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_1_2.MinValue = 0
        Me.unueRedakIII_1_2.Name = "unueRedakIII_1_2"
        Me.unueRedakIII_1_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_1_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_1_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_1_2.TabIndex = 24
        Me.unueRedakIII_1_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_1_2.Tag = ""
        Me.unueRedakIII_1_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_1_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakIII_1_1
        '
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_1_1.Appearance = Appearance12
        Me.unueRedakIII_1_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakIII_1_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakIII_1_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_III_1_1"))
        Me.unueRedakIII_1_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakIII_1_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakIII_1_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakIII_1_1.Location = New System.Drawing.Point(600, 582)
        Me.unueRedakIII_1_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakIII_1_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakIII_1_1.MinValue = 0
        Me.unueRedakIII_1_1.Name = "unueRedakIII_1_1"
        Me.unueRedakIII_1_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakIII_1_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakIII_1_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakIII_1_1.TabIndex = 23
        Me.unueRedakIII_1_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakIII_1_1.Tag = ""
        Me.unueRedakIII_1_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakIII_1_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_8
        '
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_8.Appearance = Appearance13
        Me.unueRedakII_8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_8.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_8.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_8"))
        Me.unueRedakII_8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_8.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_8.Location = New System.Drawing.Point(600, 526)
        Me.unueRedakII_8.MaskInput = "{LOC}n,nnn,nnn,nnn"
        Me.unueRedakII_8.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_8.MinValue = 0
        Me.unueRedakII_8.Name = "unueRedakII_8"
        Me.unueRedakII_8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_8.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_8.TabIndex = 21
        Me.unueRedakII_8.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_8.Tag = ""
        Me.unueRedakII_8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_7
        '
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance14.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance14.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_7.Appearance = Appearance14
        Me.unueRedakII_7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_7.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_7.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_7"))
        Me.unueRedakII_7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_7.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_7.Location = New System.Drawing.Point(600, 508)
        Me.unueRedakII_7.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_7.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_7.MinValue = 0
        Me.unueRedakII_7.Name = "unueRedakII_7"
        Me.unueRedakII_7.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_7.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_7.TabIndex = 20
        Me.unueRedakII_7.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_7.Tag = ""
        Me.unueRedakII_7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_6_2
        '
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance15.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_6_2.Appearance = Appearance15
        Me.unueRedakII_6_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_6_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_6_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_6_2"))
        Me.unueRedakII_6_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_6_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_6_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_6_2.Location = New System.Drawing.Point(600, 490)
        Me.unueRedakII_6_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_6_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_6_2.MinValue = 0
        Me.unueRedakII_6_2.Name = "unueRedakII_6_2"
        Me.unueRedakII_6_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_6_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_6_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_6_2.TabIndex = 19
        Me.unueRedakII_6_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_6_2.Tag = ""
        Me.unueRedakII_6_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_6_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_6_1
        '
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_6_1.Appearance = Appearance16
        Me.unueRedakII_6_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_6_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_6_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_6_1"))
        Me.unueRedakII_6_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_6_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_6_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_6_1.Location = New System.Drawing.Point(600, 472)
        Me.unueRedakII_6_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_6_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_6_1.MinValue = 0
        Me.unueRedakII_6_1.Name = "unueRedakII_6_1"
        Me.unueRedakII_6_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_6_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_6_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_6_1.TabIndex = 18
        Me.unueRedakII_6_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_6_1.Tag = ""
        Me.unueRedakII_6_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_6_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_6
        '
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_6.Appearance = Appearance17
        Me.unueRedakII_6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_6.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_6.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_6"))
        Me.unueRedakII_6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_6.Location = New System.Drawing.Point(600, 454)
        Me.unueRedakII_6.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_6.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_6.MinValue = 0
        Me.unueRedakII_6.Name = "unueRedakII_6"
        Me.unueRedakII_6.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_6.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_6.TabIndex = 17
        Me.unueRedakII_6.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_6.Tag = ""
        Me.unueRedakII_6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_5
        '
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_5.Appearance = Appearance18
        Me.unueRedakII_5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_5.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_5"))
        Me.unueRedakII_5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_5.Location = New System.Drawing.Point(600, 436)
        Me.unueRedakII_5.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_5.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_5.MinValue = 0
        Me.unueRedakII_5.Name = "unueRedakII_5"
        Me.unueRedakII_5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_5.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_5.TabIndex = 16
        Me.unueRedakII_5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_5.Tag = ""
        Me.unueRedakII_5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_4
        '
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_4.Appearance = Appearance19
        Me.unueRedakII_4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_4.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_4"))
        Me.unueRedakII_4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_4.Location = New System.Drawing.Point(600, 418)
        Me.unueRedakII_4.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_4.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_4.MinValue = 0
        Me.unueRedakII_4.Name = "unueRedakII_4"
        Me.unueRedakII_4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_4.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_4.TabIndex = 15
        Me.unueRedakII_4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_4.Tag = ""
        Me.unueRedakII_4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_3
        '
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_3.Appearance = Appearance20
        Me.unueRedakII_3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_3"))
        Me.unueRedakII_3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_3.Location = New System.Drawing.Point(600, 400)
        Me.unueRedakII_3.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_3.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_3.MinValue = 0
        Me.unueRedakII_3.Name = "unueRedakII_3"
        Me.unueRedakII_3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_3.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_3.TabIndex = 14
        Me.unueRedakII_3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_3.Tag = ""
        Me.unueRedakII_3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_2_3
        '
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2_3.Appearance = Appearance21
        Me.unueRedakII_2_2_3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_2_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_2_3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_2_3"))
        Me.unueRedakII_2_2_3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_2_3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_2_3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2_3.Location = New System.Drawing.Point(600, 382)
        Me.unueRedakII_2_2_3.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_2_3.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_2_3.MinValue = 0
        Me.unueRedakII_2_2_3.Name = "unueRedakII_2_2_3"
        Me.unueRedakII_2_2_3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_2_3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_2_3.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_2_3.TabIndex = 13
        Me.unueRedakII_2_2_3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_2_3.Tag = ""
        Me.unueRedakII_2_2_3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_2_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_2_2
        '
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2_2.Appearance = Appearance22
        Me.unueRedakII_2_2_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_2_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_2_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_2_2"))
        Me.unueRedakII_2_2_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_2_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_2_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2_2.Location = New System.Drawing.Point(600, 364)
        Me.unueRedakII_2_2_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_2_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_2_2.MinValue = 0
        Me.unueRedakII_2_2_2.Name = "unueRedakII_2_2_2"
        Me.unueRedakII_2_2_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_2_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_2_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_2_2.TabIndex = 12
        Me.unueRedakII_2_2_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_2_2.Tag = ""
        Me.unueRedakII_2_2_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_2_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_2_1
        '
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2_1.Appearance = Appearance23
        Me.unueRedakII_2_2_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_2_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_2_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_2_1"))
        Me.unueRedakII_2_2_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_2_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_2_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2_1.Location = New System.Drawing.Point(600, 346)
        Me.unueRedakII_2_2_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_2_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_2_1.MinValue = 0
        Me.unueRedakII_2_2_1.Name = "unueRedakII_2_2_1"
        Me.unueRedakII_2_2_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_2_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_2_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_2_1.TabIndex = 11
        Me.unueRedakII_2_2_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_2_1.Tag = ""
        Me.unueRedakII_2_2_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_2_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_2
        '
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2.Appearance = Appearance24
        Me.unueRedakII_2_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_2"))
        Me.unueRedakII_2_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_2.Location = New System.Drawing.Point(600, 328)
        Me.unueRedakII_2_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_2.MinValue = 0
        Me.unueRedakII_2_2.Name = "unueRedakII_2_2"
        Me.unueRedakII_2_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_2.TabIndex = 10
        Me.unueRedakII_2_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_2.Tag = ""
        Me.unueRedakII_2_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_1_3
        '
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1_3.Appearance = Appearance25
        Me.unueRedakII_2_1_3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_1_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_1_3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_1_3"))
        Me.unueRedakII_2_1_3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_1_3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_1_3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1_3.Location = New System.Drawing.Point(600, 310)
        Me.unueRedakII_2_1_3.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_1_3.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_1_3.MinValue = 0
        Me.unueRedakII_2_1_3.Name = "unueRedakII_2_1_3"
        Me.unueRedakII_2_1_3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_1_3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_1_3.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_1_3.TabIndex = 9
        Me.unueRedakII_2_1_3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_1_3.Tag = ""
        Me.unueRedakII_2_1_3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_1_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_1_2
        '
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance26.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1_2.Appearance = Appearance26
        Me.unueRedakII_2_1_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_1_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_1_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_1_2"))
        Me.unueRedakII_2_1_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_1_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_1_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1_2.Location = New System.Drawing.Point(600, 292)
        Me.unueRedakII_2_1_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_1_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_1_2.MinValue = 0
        Me.unueRedakII_2_1_2.Name = "unueRedakII_2_1_2"
        Me.unueRedakII_2_1_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_1_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_1_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_1_2.TabIndex = 8
        Me.unueRedakII_2_1_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_1_2.Tag = ""
        Me.unueRedakII_2_1_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_1_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_1_1
        '
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance27.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1_1.Appearance = Appearance27
        Me.unueRedakII_2_1_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_1_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_1_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_1_1"))
        Me.unueRedakII_2_1_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_1_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_1_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1_1.Location = New System.Drawing.Point(600, 274)
        Me.unueRedakII_2_1_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_1_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_1_1.MinValue = 0
        Me.unueRedakII_2_1_1.Name = "unueRedakII_2_1_1"
        Me.unueRedakII_2_1_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_1_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_1_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_1_1.TabIndex = 7
        Me.unueRedakII_2_1_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_1_1.Tag = ""
        Me.unueRedakII_2_1_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_1_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2_1
        '
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance28.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1.Appearance = Appearance28
        Me.unueRedakII_2_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2_1"))
        Me.unueRedakII_2_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2_1.Location = New System.Drawing.Point(600, 256)
        Me.unueRedakII_2_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2_1.MinValue = 0
        Me.unueRedakII_2_1.Name = "unueRedakII_2_1"
        Me.unueRedakII_2_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2_1.TabIndex = 6
        Me.unueRedakII_2_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2_1.Tag = ""
        Me.unueRedakII_2_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_2
        '
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance29.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2.Appearance = Appearance29
        Me.unueRedakII_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_2"))
        Me.unueRedakII_2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_2.Location = New System.Drawing.Point(600, 238)
        Me.unueRedakII_2.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_2.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_2.MinValue = 0
        Me.unueRedakII_2.Name = "unueRedakII_2"
        Me.unueRedakII_2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_2.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_2.TabIndex = 5
        Me.unueRedakII_2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_2.Tag = ""
        Me.unueRedakII_2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueRedakII_1
        '
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_1.Appearance = Appearance30
        Me.unueRedakII_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueRedakII_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueRedakII_1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsIDObrazac1, "ZAGLAVLJE.REDAK_II_1"))
        Me.unueRedakII_1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueRedakII_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueRedakII_1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueRedakII_1.Location = New System.Drawing.Point(600, 220)
        Me.unueRedakII_1.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueRedakII_1.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueRedakII_1.MinValue = 0
        Me.unueRedakII_1.Name = "unueRedakII_1"
        Me.unueRedakII_1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueRedakII_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueRedakII_1.Size = New System.Drawing.Size(112, 16)
        Me.unueRedakII_1.TabIndex = 4
        Me.unueRedakII_1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueRedakII_1.Tag = ""
        Me.unueRedakII_1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.unueRedakII_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(712, 850)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(858, 825)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataSource = Me.DsIDObrazac1.DETALJI
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance31
        UltraGridColumn23.Header.VisiblePosition = 0
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Header.Caption = "Redni broj"
        UltraGridColumn24.Header.VisiblePosition = 1
        UltraGridColumn24.Width = 80
        UltraGridColumn25.Header.Caption = "Šifra općine"
        UltraGridColumn25.Header.VisiblePosition = 2
        UltraGridColumn25.Width = 93
        UltraGridColumn26.Header.Caption = "Naziv općine"
        UltraGridColumn26.Header.VisiblePosition = 3
        UltraGridColumn26.Width = 243
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn27.CellAppearance = Appearance32
        UltraGridColumn27.Format = "#,##0.00"
        UltraGridColumn27.Header.Caption = "Obračunani iznos porez"
        UltraGridColumn27.Header.VisiblePosition = 4
        Appearance33.TextHAlignAsString = "Right"
        UltraGridColumn28.CellAppearance = Appearance33
        UltraGridColumn28.Format = "#,##0.00"
        UltraGridColumn28.Header.Caption = "Obračunani iznos prirez"
        UltraGridColumn28.Header.VisiblePosition = 5
        Appearance34.TextHAlignAsString = "Right"
        UltraGridColumn29.CellAppearance = Appearance34
        UltraGridColumn29.Format = "#,##0.00"
        UltraGridColumn29.Header.Caption = "Obračunani iznos ukupno"
        UltraGridColumn29.Header.VisiblePosition = 6
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29})
        Appearance35.TextHAlignAsString = "Right"
        SummarySettings8.Appearance = Appearance35
        SummarySettings8.DisplayFormat = "{0:#,##0.00}"
        SummarySettings8.GroupBySummaryValueAppearance = Appearance36
        SummarySettings8.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance37.TextHAlignAsString = "Right"
        SummarySettings9.Appearance = Appearance37
        SummarySettings9.DisplayFormat = "{0:#,##0.00}"
        SummarySettings9.GroupBySummaryValueAppearance = Appearance38
        Appearance39.TextHAlignAsString = "Right"
        SummarySettings10.Appearance = Appearance39
        SummarySettings10.DisplayFormat = "{0:#,##0.00}"
        SummarySettings10.GroupBySummaryValueAppearance = Appearance40
        UltraGridBand7.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings8, SummarySettings9, SummarySettings10})
        UltraGridBand7.SummaryFooterCaption = "UKUPNO"
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.SystemColors.Highlight
        Appearance45.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance47
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance50
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(4, 4)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(850, 816)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(858, 825)
        '
        'utabPodloga
        '
        Me.utabPodloga.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.utabPodloga.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.utabPodloga.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utabPodloga.Controls.Add(Me.UltraTabPageControl6)
        Me.utabPodloga.Controls.Add(Me.UltraTabPageControl7)
        Me.utabPodloga.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.utabPodloga.Location = New System.Drawing.Point(4, 44)
        Me.utabPodloga.Name = "utabPodloga"
        Me.utabPodloga.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utabPodloga.Size = New System.Drawing.Size(862, 854)
        Me.utabPodloga.TabIndex = 0
        UltraTab1.Key = "stranica1"
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Prva stranica"
        UltraTab2.Key = "stranica2"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Porez i prirez prema općini/gradu"
        Me.utabPodloga.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.utabPodloga.TabSize = New System.Drawing.Size(0, 23)
        Me.utabPodloga.TabsPerRow = 5
        Me.utabPodloga.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'daZaglavlje
        '
        Me.daZaglavlje.SelectCommand = Me.SqlSelectCommand1
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "EXEC S_OD_ID_OBRAZAC_ZAGLAVLJE"
        '
        'daDetalji
        '
        Me.daDetalji.SelectCommand = Me.SqlSelectCommand2
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "EXEC S_OD_ID_OBRAZAC_DETALJI"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkVolonterskiRad)
        Me.GroupBox1.Controls.Add(Me.rbtnObracun)
        Me.GroupBox1.Controls.Add(Me.rbtnMjesec)
        Me.GroupBox1.Controls.Add(Me.btnGeneriraj)
        Me.GroupBox1.Controls.Add(Me.godinaisplate)
        Me.GroupBox1.Controls.Add(Me.btnIzborObracuna)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.mjesecisplate)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.sifraobracuna)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(862, 42)
        Me.GroupBox1.TabIndex = 174
        Me.GroupBox1.TabStop = False
        '
        'chkVolonterskiRad
        '
        Me.chkVolonterskiRad.Location = New System.Drawing.Point(690, 20)
        Me.chkVolonterskiRad.Name = "chkVolonterskiRad"
        Me.chkVolonterskiRad.Size = New System.Drawing.Size(168, 16)
        Me.chkVolonterskiRad.TabIndex = 195
        Me.chkVolonterskiRad.Text = "Volonterski rad"
        '
        'rbtnObracun
        '
        Me.rbtnObracun.Location = New System.Drawing.Point(294, 18)
        Me.rbtnObracun.Name = "rbtnObracun"
        Me.rbtnObracun.Size = New System.Drawing.Size(16, 20)
        Me.rbtnObracun.TabIndex = 194
        '
        'rbtnMjesec
        '
        Me.rbtnMjesec.Checked = True
        Me.rbtnMjesec.Location = New System.Drawing.Point(6, 18)
        Me.rbtnMjesec.Name = "rbtnMjesec"
        Me.rbtnMjesec.Size = New System.Drawing.Size(16, 20)
        Me.rbtnMjesec.TabIndex = 193
        Me.rbtnMjesec.TabStop = True
        '
        'btnGeneriraj
        '
        Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance52.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnGeneriraj.Appearance = Appearance52
        Me.btnGeneriraj.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnGeneriraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnGeneriraj.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnGeneriraj.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnGeneriraj.Location = New System.Drawing.Point(560, 14)
        Me.btnGeneriraj.Name = "btnGeneriraj"
        Me.btnGeneriraj.ShowFocusRect = False
        Me.btnGeneriraj.ShowOutline = False
        Me.btnGeneriraj.Size = New System.Drawing.Size(120, 24)
        Me.btnGeneriraj.TabIndex = 191
        Me.btnGeneriraj.Text = "F9 - Generiraj"
        Me.btnGeneriraj.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnGeneriraj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'godinaisplate
        '
        Me.godinaisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.godinaisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.godinaisplate.InputMask = "nnnn"
        Me.godinaisplate.Location = New System.Drawing.Point(242, 16)
        Me.godinaisplate.MaxValue = "2100"
        Me.godinaisplate.MinValue = "2004"
        Me.godinaisplate.Name = "godinaisplate"
        Me.godinaisplate.Size = New System.Drawing.Size(40, 21)
        Me.godinaisplate.TabIndex = 10
        Me.godinaisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'btnIzborObracuna
        '
        Me.btnIzborObracuna.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIzborObracuna.Location = New System.Drawing.Point(508, 16)
        Me.btnIzborObracuna.Name = "btnIzborObracuna"
        Me.btnIzborObracuna.Size = New System.Drawing.Size(26, 20)
        Me.btnIzborObracuna.TabIndex = 2
        Me.btnIzborObracuna.Text = "..."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(310, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Broj obračuna:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mjesecisplate
        '
        Me.mjesecisplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.mjesecisplate.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.mjesecisplate.InputMask = "nn"
        Me.mjesecisplate.Location = New System.Drawing.Point(116, 16)
        Me.mjesecisplate.MaxValue = "12"
        Me.mjesecisplate.MinValue = "01"
        Me.mjesecisplate.Name = "mjesecisplate"
        Me.mjesecisplate.Size = New System.Drawing.Size(26, 21)
        Me.mjesecisplate.TabIndex = 9
        Me.mjesecisplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(148, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Godina isplate:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Mjesec isplate:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sifraobracuna
        '
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.sifraobracuna.Appearance = Appearance53
        Me.sifraobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.sifraobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[String]
        Me.sifraobracuna.Location = New System.Drawing.Point(404, 16)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.TabIndex = 1
        Me.sifraobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.sifraobracuna.TabStop = False
        '
        'btnIspis
        '
        Appearance54.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Appearance54.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance54.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnIspis.Appearance = Appearance54
        Me.btnIspis.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnIspis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.btnIspis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIspis.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnIspis.Location = New System.Drawing.Point(314, 45)
        Me.btnIspis.Name = "btnIspis"
        Me.btnIspis.ShowFocusRect = False
        Me.btnIspis.ShowOutline = False
        Me.btnIspis.Size = New System.Drawing.Size(106, 24)
        Me.btnIspis.TabIndex = 193
        Me.btnIspis.Text = "F4 - Ispiši"
        Me.btnIspis.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnIspis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmObrazacID
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(870, 902)
        Me.Controls.Add(Me.btnIspis)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.utabPodloga)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "frmObrazacID"
        Me.Text = "  ID Obrazac"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.OIBlabelUTxt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtIdentifikator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsIDObrazac1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtMaticniBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtNazivFirme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteDatumSastavljanja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_4_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_3_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakIII_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_6_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_6_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueRedakII_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utabPodloga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utabPodloga.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
