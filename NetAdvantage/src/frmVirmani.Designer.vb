Option Strict Off
Option Explicit On


Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient

Partial Public Class frmVirmani
        Inherits System.Windows.Forms.Form

#Region "Metode"

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
            Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
            Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("VIRMANI", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVIRMAN")
            Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOBRACUNAVIRMAN")
            Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PLA1")
            Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PLA2")
            Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PLA3")
            Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRACUNAPLA")
            Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODELZADUZENJA")
            Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVZADUZENJA")
            Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRI1")
            Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRI2")
            Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRI3")
            Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BROJRACUNAPRI")
            Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODELODOBRENJA")
            Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVODOBRENJA")
            Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAVIRMAN")
            Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAVIRMAN")
            Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMVALUTE")
            Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DATUMPODNOSENJA")
            Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZVORDOKUMENTA")
            Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN")
            Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOS")
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAMJENA")
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarGroup7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
            Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
            Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
            Me.autoPozivPanel = New System.Windows.Forms.Panel()
            Me.Label6 = New System.Windows.Forms.Label()
            Me.autoPozivModulCombo = New System.Windows.Forms.ComboBox()
            Me.autoPozivMjesecText = New System.Windows.Forms.TextBox()
            Me.autoPozivOibText = New System.Windows.Forms.TextBox()
            Me.applyPozivLink = New System.Windows.Forms.LinkLabel()
            Me.izvordokumenta = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
            Me.rbtnIsplatiteljRiznica = New System.Windows.Forms.RadioButton()
            Me.rbtnIsplatiteljKorisnik = New System.Windows.Forms.RadioButton()
            Me.poreziprirez = New System.Windows.Forms.CheckBox()
            Me.Label5 = New System.Windows.Forms.Label()
            Me.pozivizaduzenja = New System.Windows.Forms.CheckBox()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.CheckBox1 = New System.Windows.Forms.CheckBox()
            Me.DATUMIZVRSENJA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
            Me.DATUMPREDAJE = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.Label1 = New System.Windows.Forms.Label()
            Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
            Me.sifraobracuna = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
            Me.VirmaniDataSet1 = New ZalbeNex.VIRMANIDataSet()
            Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter()
            Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand()
            Me.SqlConnection2 = New System.Data.SqlClient.SqlConnection()
            Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand()
            Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
            Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand()
            Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
            Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
            Me.GroupBox1 = New System.Windows.Forms.GroupBox()
            Me.S_OD_REKAP_ISPLATA = New System.Data.SqlClient.SqlCommand()
            Me.DsTotaliUstanove1 = New dsTotaliUstanove()
            Me.UltraExplorerBarContainerControl1.SuspendLayout()
            CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraGroupBox1.SuspendLayout()
            Me.autoPozivPanel.SuspendLayout()
            CType(Me.izvordokumenta, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DATUMIZVRSENJA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DATUMPREDAJE, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraGroupBox2.SuspendLayout()
            CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.VirmaniDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UltraExplorerBar1.SuspendLayout()
            Me.GroupBox1.SuspendLayout()
            CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'UltraExplorerBarContainerControl1
            '
            Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupBox1)
            Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupBox2)
            Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(9, 21)
            Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
            Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(232, 284)
            Me.UltraExplorerBarContainerControl1.TabIndex = 0
            '
            'UltraGroupBox1
            '
            Me.UltraGroupBox1.Controls.Add(Me.autoPozivPanel)
            Me.UltraGroupBox1.Controls.Add(Me.izvordokumenta)
            Me.UltraGroupBox1.Controls.Add(Me.rbtnIsplatiteljRiznica)
            Me.UltraGroupBox1.Controls.Add(Me.rbtnIsplatiteljKorisnik)
            Me.UltraGroupBox1.Controls.Add(Me.poreziprirez)
            Me.UltraGroupBox1.Controls.Add(Me.Label5)
            Me.UltraGroupBox1.Controls.Add(Me.pozivizaduzenja)
            Me.UltraGroupBox1.Controls.Add(Me.Label3)
            Me.UltraGroupBox1.Controls.Add(Me.CheckBox1)
            Me.UltraGroupBox1.Controls.Add(Me.DATUMIZVRSENJA)
            Me.UltraGroupBox1.Controls.Add(Me.DATUMPREDAJE)
            Me.UltraGroupBox1.Controls.Add(Me.Label2)
            Me.UltraGroupBox1.Controls.Add(Me.Label1)
            Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 34)
            Me.UltraGroupBox1.Name = "UltraGroupBox1"
            Me.UltraGroupBox1.Size = New System.Drawing.Size(232, 256)
            Me.UltraGroupBox1.TabIndex = 1
            '
            'autoPozivPanel
            '
            Me.autoPozivPanel.Controls.Add(Me.Label6)
            Me.autoPozivPanel.Controls.Add(Me.autoPozivModulCombo)
            Me.autoPozivPanel.Controls.Add(Me.autoPozivMjesecText)
            Me.autoPozivPanel.Controls.Add(Me.autoPozivOibText)
            Me.autoPozivPanel.Controls.Add(Me.applyPozivLink)
            Me.autoPozivPanel.Location = New System.Drawing.Point(5, 186)
            Me.autoPozivPanel.Name = "autoPozivPanel"
            Me.autoPozivPanel.Size = New System.Drawing.Size(224, 66)
            Me.autoPozivPanel.TabIndex = 184
            Me.autoPozivPanel.Visible = False
            '
            'Label6
            '
            Me.Label6.Location = New System.Drawing.Point(4, 4)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(214, 14)
            Me.Label6.TabIndex = 4
            Me.Label6.Text = "Poziv zaduženja isplate sa vlast. računa"
            '
            'autoPozivModulCombo
            '
            Me.autoPozivModulCombo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.autoPozivModulCombo.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
            Me.autoPozivModulCombo.Location = New System.Drawing.Point(134, 24)
            Me.autoPozivModulCombo.Name = "autoPozivModulCombo"
            Me.autoPozivModulCombo.Size = New System.Drawing.Size(84, 21)
            Me.autoPozivModulCombo.TabIndex = 3
            '
            'autoPozivMjesecText
            '
            Me.autoPozivMjesecText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.autoPozivMjesecText.Location = New System.Drawing.Point(98, 24)
            Me.autoPozivMjesecText.Name = "autoPozivMjesecText"
            Me.autoPozivMjesecText.ReadOnly = True
            Me.autoPozivMjesecText.Size = New System.Drawing.Size(32, 20)
            Me.autoPozivMjesecText.TabIndex = 2
            Me.autoPozivMjesecText.Text = ""
            '
            'autoPozivOibText
            '
            Me.autoPozivOibText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.autoPozivOibText.Location = New System.Drawing.Point(4, 24)
            Me.autoPozivOibText.Name = "autoPozivOibText"
            Me.autoPozivOibText.ReadOnly = True
            Me.autoPozivOibText.Size = New System.Drawing.Size(92, 20)
            Me.autoPozivOibText.TabIndex = 1
            Me.autoPozivOibText.Text = ""
            '
            'applyPozivLink
            '
            Me.applyPozivLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.applyPozivLink.Cursor = System.Windows.Forms.Cursors.Hand
            Me.applyPozivLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.applyPozivLink.Location = New System.Drawing.Point(108, 50)
            Me.applyPozivLink.Name = "applyPozivLink"
            Me.applyPozivLink.Size = New System.Drawing.Size(122, 14)
            Me.applyPozivLink.TabIndex = 0
            Me.applyPozivLink.TabStop = True
            Me.applyPozivLink.Text = "Primjeni broj zaduženja"
            '
            'izvordokumenta
            '
            Me.izvordokumenta.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
            ValueListItem1.DataValue = "701"
            ValueListItem1.DisplayText = "701 - vlastiti račun"
            ValueListItem2.DataValue = "530"
            ValueListItem2.DisplayText = "530 - riznica"
            Me.izvordokumenta.Items.Add(ValueListItem1)
            Me.izvordokumenta.Items.Add(ValueListItem2)
            Me.izvordokumenta.Location = New System.Drawing.Point(100, 50)
            Me.izvordokumenta.Name = "izvordokumenta"
            Me.izvordokumenta.Size = New System.Drawing.Size(124, 21)
            Me.izvordokumenta.TabIndex = 5
            Me.izvordokumenta.Text = "701"
            '
            'rbtnIsplatiteljRiznica
            '
            Me.rbtnIsplatiteljRiznica.Location = New System.Drawing.Point(164, 6)
            Me.rbtnIsplatiteljRiznica.Name = "rbtnIsplatiteljRiznica"
            Me.rbtnIsplatiteljRiznica.Size = New System.Drawing.Size(62, 20)
            Me.rbtnIsplatiteljRiznica.TabIndex = 2
            Me.rbtnIsplatiteljRiznica.Text = "riznica"
            '
            'rbtnIsplatiteljKorisnik
            '
            Me.rbtnIsplatiteljKorisnik.Checked = True
            Me.rbtnIsplatiteljKorisnik.Location = New System.Drawing.Point(62, 6)
            Me.rbtnIsplatiteljKorisnik.Name = "rbtnIsplatiteljKorisnik"
            Me.rbtnIsplatiteljKorisnik.Size = New System.Drawing.Size(88, 20)
            Me.rbtnIsplatiteljKorisnik.TabIndex = 1
            Me.rbtnIsplatiteljKorisnik.TabStop = True
            Me.rbtnIsplatiteljKorisnik.Text = "vlastiti račun"
            '
            'poreziprirez
            '
            Me.poreziprirez.BackColor = System.Drawing.Color.Transparent
            Me.poreziprirez.Checked = True
            Me.poreziprirez.CheckState = System.Windows.Forms.CheckState.Checked
            Me.poreziprirez.Location = New System.Drawing.Point(8, 156)
            Me.poreziprirez.Name = "poreziprirez"
            Me.poreziprirez.Size = New System.Drawing.Size(218, 20)
            Me.poreziprirez.TabIndex = 183
            Me.poreziprirez.Text = "Zajednički virman poreza i prireza"
            Me.poreziprirez.Visible = False
            '
            'Label5
            '
            Me.Label5.BackColor = System.Drawing.Color.Transparent
            Me.Label5.Location = New System.Drawing.Point(8, 6)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(52, 20)
            Me.Label5.TabIndex = 0
            Me.Label5.Text = "Isplatitelj:"
            Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'pozivizaduzenja
            '
            Me.pozivizaduzenja.BackColor = System.Drawing.Color.Transparent
            Me.pozivizaduzenja.Location = New System.Drawing.Point(8, 28)
            Me.pozivizaduzenja.Name = "pozivizaduzenja"
            Me.pozivizaduzenja.Size = New System.Drawing.Size(218, 20)
            Me.pozivizaduzenja.TabIndex = 3
            Me.pozivizaduzenja.Text = "Virmani sa pozivima na broj zaduženja"
            '
            'Label3
            '
            Me.Label3.BackColor = System.Drawing.Color.Transparent
            Me.Label3.Location = New System.Drawing.Point(8, 50)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(94, 20)
            Me.Label3.TabIndex = 4
            Me.Label3.Text = "Izvor dokumenta:"
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CheckBox1
            '
            Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
            Me.CheckBox1.Checked = True
            Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
            Me.CheckBox1.Location = New System.Drawing.Point(8, 80)
            Me.CheckBox1.Name = "CheckBox1"
            Me.CheckBox1.Size = New System.Drawing.Size(204, 20)
            Me.CheckBox1.TabIndex = 6
            Me.CheckBox1.Text = "Ispis datuma na virmanima"
            '
            'DATUMIZVRSENJA
            '
            Me.DATUMIZVRSENJA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
            Me.DATUMIZVRSENJA.Location = New System.Drawing.Point(96, 124)
            Me.DATUMIZVRSENJA.Name = "DATUMIZVRSENJA"
            Me.DATUMIZVRSENJA.Size = New System.Drawing.Size(90, 21)
            Me.DATUMIZVRSENJA.TabIndex = 10
            '
            'DATUMPREDAJE
            '
            Me.DATUMPREDAJE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
            Me.DATUMPREDAJE.Location = New System.Drawing.Point(96, 100)
            Me.DATUMPREDAJE.Name = "DATUMPREDAJE"
            Me.DATUMPREDAJE.Size = New System.Drawing.Size(90, 21)
            Me.DATUMPREDAJE.TabIndex = 8
            '
            'Label2
            '
            Me.Label2.BackColor = System.Drawing.Color.Transparent
            Me.Label2.Location = New System.Drawing.Point(8, 124)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(92, 20)
            Me.Label2.TabIndex = 9
            Me.Label2.Text = "Datum izvršenja:"
            Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.Color.Transparent
            Me.Label1.Location = New System.Drawing.Point(8, 102)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(92, 20)
            Me.Label1.TabIndex = 7
            Me.Label1.Text = "Datum predaje:"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UltraGroupBox2
            '
            Me.UltraGroupBox2.Controls.Add(Me.sifraobracuna)
            Me.UltraGroupBox2.Controls.Add(Me.Label4)
            Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
            Me.UltraGroupBox2.Name = "UltraGroupBox2"
            Me.UltraGroupBox2.Size = New System.Drawing.Size(232, 32)
            Me.UltraGroupBox2.TabIndex = 0
            '
            'sifraobracuna
            '
            Appearance3.TextHAlignAsString = "Center"
            EditorButton1.Appearance = Appearance3
            EditorButton1.ButtonStyle = CType(16, Infragistics.Win.UIElementButtonStyle)
            EditorButton1.Text = "Odaberi"
            Me.sifraobracuna.ButtonsRight.Add(EditorButton1)
            Me.sifraobracuna.Location = New System.Drawing.Point(76, 4)
            Me.sifraobracuna.Name = "sifraobracuna"
            Me.sifraobracuna.ReadOnly = True
            Me.sifraobracuna.Size = New System.Drawing.Size(134, 21)
            Me.sifraobracuna.TabIndex = 0
            Me.sifraobracuna.Text = "(nije odabran)"
            '
            'Label4
            '
            Me.Label4.BackColor = System.Drawing.Color.Transparent
            Me.Label4.Location = New System.Drawing.Point(8, 6)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(70, 20)
            Me.Label4.TabIndex = 0
            Me.Label4.Text = "Za obračun:"
            Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UltraGrid1
            '
            Me.UltraGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
            Me.UltraGrid1.DataMember = "VIRMANI"
            Me.UltraGrid1.DataSource = Me.VirmaniDataSet1
            Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
            Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
            Appearance4.TextHAlignAsString = "Left"
            Me.UltraGrid1.DisplayLayout.Appearance = Appearance4
            UltraGridColumn1.Header.VisiblePosition = 0
            UltraGridColumn1.Hidden = True
            UltraGridColumn39.Header.VisiblePosition = 1
            UltraGridColumn39.Hidden = True
            UltraGridColumn45.Header.Caption = "Platitelj"
            UltraGridColumn45.Header.VisiblePosition = 3
            UltraGridColumn45.Hidden = True
            UltraGridColumn54.Header.Caption = "Platitelj"
            UltraGridColumn54.Header.VisiblePosition = 5
            UltraGridColumn54.Hidden = True
            UltraGridColumn55.Header.Caption = "Platitelj"
            UltraGridColumn55.Header.VisiblePosition = 6
            UltraGridColumn55.Hidden = True
            UltraGridColumn57.Header.Caption = "Br. rač. platitelja"
            UltraGridColumn57.Header.VisiblePosition = 8
            UltraGridColumn57.Hidden = True
            UltraGridColumn63.Header.Caption = "Mod. zad."
            UltraGridColumn63.Header.VisiblePosition = 13
            UltraGridColumn63.RowLayoutColumnInfo.OriginX = 14
            UltraGridColumn63.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn63.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(98, 0)
            UltraGridColumn63.RowLayoutColumnInfo.SpanX = 4
            UltraGridColumn63.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn63.Width = 75
            UltraGridColumn58.Header.Caption = "Poziv na broj zaduženja"
            UltraGridColumn58.Header.VisiblePosition = 14
            UltraGridColumn58.RowLayoutColumnInfo.OriginX = 18
            UltraGridColumn58.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn58.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(140, 0)
            UltraGridColumn58.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn58.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn58.Width = 150
            UltraGridColumn46.Header.Caption = "Primatelj"
            UltraGridColumn46.Header.VisiblePosition = 9
            UltraGridColumn46.RowLayoutColumnInfo.OriginX = 6
            UltraGridColumn46.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn46.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(159, 0)
            UltraGridColumn46.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn46.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn46.Width = 125
            UltraGridColumn47.Header.Caption = "Primatelj"
            UltraGridColumn47.Header.VisiblePosition = 10
            UltraGridColumn47.RowLayoutColumnInfo.OriginX = 8
            UltraGridColumn47.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn47.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
            UltraGridColumn47.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn47.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn47.Width = 125
            UltraGridColumn48.Header.Caption = "Primatelj"
            UltraGridColumn48.Header.VisiblePosition = 11
            UltraGridColumn48.RowLayoutColumnInfo.OriginX = 10
            UltraGridColumn48.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn48.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(156, 0)
            UltraGridColumn48.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn48.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn48.Width = 125
            UltraGridColumn60.Header.Caption = "Br. rač. primatelja"
            UltraGridColumn60.Header.VisiblePosition = 12
            UltraGridColumn60.RowLayoutColumnInfo.OriginX = 12
            UltraGridColumn60.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn60.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(126, 0)
            UltraGridColumn60.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn60.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn64.Header.Caption = "Mod. odobr."
            UltraGridColumn64.Header.VisiblePosition = 15
            UltraGridColumn64.RowLayoutColumnInfo.OriginX = 20
            UltraGridColumn64.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn64.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(94, 0)
            UltraGridColumn64.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn64.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn64.Width = 75
            UltraGridColumn59.Header.Caption = "Poziv na broj odobrenja"
            UltraGridColumn59.Header.VisiblePosition = 16
            UltraGridColumn59.RowLayoutColumnInfo.OriginX = 22
            UltraGridColumn59.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn59.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(109, 0)
            UltraGridColumn59.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn59.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn59.Width = 150
            UltraGridColumn9.Header.Caption = "Šif. op. plać."
            UltraGridColumn9.Header.VisiblePosition = 17
            UltraGridColumn9.RowLayoutColumnInfo.OriginX = 24
            UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(62, 0)
            UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn9.Width = 75
            UltraGridColumn61.Header.Caption = "Opis plaćanja"
            UltraGridColumn61.Header.VisiblePosition = 18
            UltraGridColumn61.RowLayoutColumnInfo.OriginX = 26
            UltraGridColumn61.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn61.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(125, 0)
            UltraGridColumn61.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn61.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn61.Width = 200
            UltraGridColumn12.Header.Caption = "Valuta"
            UltraGridColumn12.Header.VisiblePosition = 19
            UltraGridColumn12.Hidden = True
            UltraGridColumn13.Header.Caption = "Datum podnošenja"
            UltraGridColumn13.Header.VisiblePosition = 20
            UltraGridColumn13.Hidden = True
            UltraGridColumn14.Header.Caption = "Izvor dokumenta"
            UltraGridColumn14.Header.VisiblePosition = 21
            UltraGridColumn14.Hidden = True
            UltraGridColumn49.Header.Caption = "Označen"
            UltraGridColumn49.Header.VisiblePosition = 2
            UltraGridColumn49.RowLayoutColumnInfo.OriginX = 0
            UltraGridColumn49.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn49.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(46, 0)
            UltraGridColumn49.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn49.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn49.Width = 42
            Appearance8.TextHAlignAsString = "Right"
            UltraGridColumn33.CellAppearance = Appearance8
            UltraGridColumn33.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
            UltraGridColumn33.Format = "#,##0.00"
            UltraGridColumn33.Header.Caption = "Iznos"
            UltraGridColumn33.Header.VisiblePosition = 7
            UltraGridColumn33.RowLayoutColumnInfo.OriginX = 4
            UltraGridColumn33.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn33.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn33.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn40.Header.Caption = "Namjena"
            UltraGridColumn40.Header.VisiblePosition = 4
            UltraGridColumn40.RowLayoutColumnInfo.OriginX = 2
            UltraGridColumn40.RowLayoutColumnInfo.OriginY = 0
            UltraGridColumn40.RowLayoutColumnInfo.SpanX = 2
            UltraGridColumn40.RowLayoutColumnInfo.SpanY = 2
            UltraGridColumn40.Width = 119
            UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn39, UltraGridColumn45, UltraGridColumn54, UltraGridColumn55, UltraGridColumn57, UltraGridColumn63, UltraGridColumn58, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn60, UltraGridColumn64, UltraGridColumn59, UltraGridColumn9, UltraGridColumn61, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn49, UltraGridColumn33, UltraGridColumn40})
            Appearance9.FontData.BoldAsString = "True"
            Appearance9.FontData.Name = "Verdana"
            Appearance9.FontData.SizeInPoints = 8.0!
            Appearance9.ForeColor = System.Drawing.Color.WhiteSmoke
            UltraGridBand1.Header.Appearance = Appearance9
            Appearance10.BackColor = System.Drawing.Color.MidnightBlue
            Appearance10.ForeColor = System.Drawing.Color.WhiteSmoke
            UltraGridBand1.Override.HeaderAppearance = Appearance10
            Appearance11.BackColor = System.Drawing.Color.Lavender
            UltraGridBand1.Override.RowAlternateAppearance = Appearance11
            Appearance12.BorderColor = System.Drawing.Color.DarkGray
            UltraGridBand1.Override.RowAppearance = Appearance12
            UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
            UltraGridBand1.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
            Appearance13.BackColor = System.Drawing.Color.CadetBlue
            Appearance13.ForeColor = System.Drawing.Color.WhiteSmoke
            UltraGridBand1.Override.SelectedRowAppearance = Appearance13
            Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Appearance7.BackColor = System.Drawing.Color.LightSteelBlue
            Appearance7.FontData.BoldAsString = "True"
            Appearance7.FontData.SizeInPoints = 9.0!
            Appearance7.FontData.UnderlineAsString = "True"
            Appearance7.ForeColor = System.Drawing.Color.MidnightBlue
            Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
            Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance7
            Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
            Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
            Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance5.BorderColor = System.Drawing.SystemColors.Window
            Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance5
            Appearance1.ForeColor = System.Drawing.SystemColors.GrayText
            Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1
            Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
            Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
            Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.UltraGrid1.Location = New System.Drawing.Point(6, 28)
            Me.UltraGrid1.Name = "UltraGrid1"
            Me.UltraGrid1.Size = New System.Drawing.Size(654, 556)
            Me.UltraGrid1.TabIndex = 0
            Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
            '
            'VirmaniDataSet1
            '
            Me.VirmaniDataSet1.DataSetName = "VIRMANIDataSet"
            Me.VirmaniDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
            Me.VirmaniDataSet1.Namespace = "http://www.tempuri.org/VIRMANI"
            '
            'SqlDataAdapter1
            '
            Me.SqlDataAdapter1.DeleteCommand = Me.SqlDeleteCommand1
            Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
            Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
            Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VIRMANI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDVIRMAN", "IDVIRMAN"), New System.Data.Common.DataColumnMapping("SIFRAOBRACUNAVIRMAN", "SIFRAOBRACUNAVIRMAN"), New System.Data.Common.DataColumnMapping("PLA1", "PLA1"), New System.Data.Common.DataColumnMapping("PLA2", "PLA2"), New System.Data.Common.DataColumnMapping("PLA3", "PLA3"), New System.Data.Common.DataColumnMapping("BROJRACUNAPLA", "BROJRACUNAPLA"), New System.Data.Common.DataColumnMapping("POZIVZADUZENJA", "POZIVZADUZENJA"), New System.Data.Common.DataColumnMapping("MODELZADUZENJA", "MODELZADUZENJA"), New System.Data.Common.DataColumnMapping("PRI1", "PRI1"), New System.Data.Common.DataColumnMapping("PRI2", "PRI2"), New System.Data.Common.DataColumnMapping("PRI3", "PRI3"), New System.Data.Common.DataColumnMapping("BROJRACUNAPRI", "BROJRACUNAPRI"), New System.Data.Common.DataColumnMapping("MODELODOBRENJA", "MODELODOBRENJA"), New System.Data.Common.DataColumnMapping("POZIVODOBRENJA", "POZIVODOBRENJA"), New System.Data.Common.DataColumnMapping("SIFRAOPISAPLACANJAVIRMAN", "SIFRAOPISAPLACANJAVIRMAN"), New System.Data.Common.DataColumnMapping("OPISPLACANJAVIRMAN", "OPISPLACANJAVIRMAN"), New System.Data.Common.DataColumnMapping("DATUMVALUTE", "DATUMVALUTE"), New System.Data.Common.DataColumnMapping("DATUMPODNOSENJA", "DATUMPODNOSENJA"), New System.Data.Common.DataColumnMapping("IZVORDOKUMENTA", "IZVORDOKUMENTA"), New System.Data.Common.DataColumnMapping("OZNACEN", "OZNACEN"), New System.Data.Common.DataColumnMapping("IZNOS", "IZNOS"), New System.Data.Common.DataColumnMapping("NAMJENA", "NAMJENA")})})
            Me.SqlDataAdapter1.UpdateCommand = Me.SqlUpdateCommand1
            '
            'SqlDeleteCommand1
            '
            Me.SqlDeleteCommand1.CommandText = "DELETE FROM VIRMANI WHERE (IDVIRMAN = @Original_IDVIRMAN) AND (BROJRACUNAPLA = @O" & _
                "riginal_BROJRACUNAPLA OR @Original_BROJRACUNAPLA IS NULL AND BROJRACUNAPLA IS N" & _
                "ULL) AND (BROJRACUNAPRI = @Original_BROJRACUNAPRI OR @Original_BROJRACUNAPRI IS" & _
                " NULL AND BROJRACUNAPRI IS NULL) AND (DATUMPODNOSENJA = @Original_DATUMPODNOSENJ" & _
                "A OR @Original_DATUMPODNOSENJA IS NULL AND DATUMPODNOSENJA IS NULL) AND (DATUMVA" & _
                "LUTE = @Original_DATUMVALUTE OR @Original_DATUMVALUTE IS NULL AND DATUMVALUTE IS" & _
                " NULL) AND (IZNOS = @Original_IZNOS OR @Original_IZNOS IS NULL AND IZNOS IS NULL" & _
                ") AND (IZVORDOKUMENTA = @Original_IZVORDOKUMENTA OR @Original_IZVORDOKUMENTA IS " & _
                "NULL AND IZVORDOKUMENTA IS NULL) AND (MODELODOBRENJA = @Original_MODELODOBRENJA " & _
                "OR @Original_MODELODOBRENJA IS NULL AND MODELODOBRENJA IS NULL) AND (MODELZADUZE" & _
                "NJA = @Original_MODELZADUZENJA OR @Original_MODELZADUZENJA IS NULL AND MODELZADU" & _
                "ZENJA IS NULL) AND (NAMJENA = @Original_NAMJENA) AND (OPISPLACANJAVIRMAN = @Orig" & _
                "inal_OPISPLACANJAVIRMAN OR @Original_OPISPLACANJAVIRMAN IS NULL AND OPISPLACANJA" & _
                "VIRMAN IS NULL) AND (OZNACEN = @Original_OZNACEN OR @Original_OZNACEN IS NULL AN" & _
                "D OZNACEN IS NULL) AND (PLA1 = @Original_PLA1 OR @Original_PLA1 IS NULL AND PLA1" & _
                " IS NULL) AND (PLA2 = @Original_PLA2 OR @Original_PLA2 IS NULL AND PLA2 IS NULL)" & _
                " AND (PLA3 = @Original_PLA3 OR @Original_PLA3 IS NULL AND PLA3 IS NULL) AND (POZ" & _
                "IVODOBRENJA = @Original_POZIVODOBRENJA OR @Original_POZIVODOBRENJA IS NULL AND P" & _
                "OZIVODOBRENJA IS NULL) AND (POZIVZADUZENJA = @Original_POZIVZADUZENJA OR @Origin" & _
                "al_POZIVZADUZENJA IS NULL AND POZIVZADUZENJA IS NULL) AND (PRI1 = @Original_PRI1" & _
                " OR @Original_PRI1 IS NULL AND PRI1 IS NULL) AND (PRI2 = @Original_PRI2 OR @Orig" & _
                "inal_PRI2 IS NULL AND PRI2 IS NULL) AND (PRI3 = @Original_PRI3 OR @Original_PRI3" & _
                " IS NULL AND PRI3 IS NULL) AND (SIFRAOBRACUNAVIRMAN = @Original_SIFRAOBRACUNAVIR" & _
                "MAN) AND (SIFRAOPISAPLACANJAVIRMAN = @Original_SIFRAOPISAPLACANJAVIRMAN OR @Orig" & _
                "inal_SIFRAOPISAPLACANJAVIRMAN IS NULL AND SIFRAOPISAPLACANJAVIRMAN IS NULL)"
            Me.SqlDeleteCommand1.Connection = Me.SqlConnection2
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDVIRMAN", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BROJRACUNAPLA", System.Data.SqlDbType.NVarChar, 18, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BROJRACUNAPLA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BROJRACUNAPRI", System.Data.SqlDbType.NVarChar, 18, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BROJRACUNAPRI", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DATUMPODNOSENJA", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DATUMPODNOSENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DATUMVALUTE", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DATUMVALUTE", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IZNOS", System.Data.SqlDbType.Money, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IZNOS", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IZVORDOKUMENTA", System.Data.SqlDbType.NVarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IZVORDOKUMENTA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MODELODOBRENJA", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MODELODOBRENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MODELZADUZENJA", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MODELZADUZENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_NAMJENA", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NAMJENA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_OPISPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 36, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OPISPLACANJAVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_OZNACEN", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OZNACEN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PLA1", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PLA1", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PLA2", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PLA2", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PLA3", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PLA3", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_POZIVODOBRENJA", System.Data.SqlDbType.NVarChar, 22, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "POZIVODOBRENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_POZIVZADUZENJA", System.Data.SqlDbType.NVarChar, 22, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "POZIVZADUZENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PRI1", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRI1", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PRI2", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRI2", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PRI3", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRI3", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SIFRAOBRACUNAVIRMAN", System.Data.SqlDbType.NVarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SIFRAOBRACUNAVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SIFRAOPISAPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SIFRAOPISAPLACANJAVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            '
            'SqlConnection2
            '
            Me.SqlConnection2.ConnectionString = "workstation id=dbserver.example;packet size=4096;user id=sa;integrated security=SSPI;data " & _
                "source=dbserver.example;persist security info=False;initial catalog=VGOD"
            '
            'SqlInsertCommand1
            '
            Me.SqlInsertCommand1.CommandText = "INSERT INTO VIRMANI(SIFRAOBRACUNAVIRMAN, PLA1, PLA2, PLA3, BROJRACUNAPLA, POZIVZA" & _
                "DUZENJA, MODELZADUZENJA, PRI1, PRI2, PRI3, BROJRACUNAPRI, MODELODOBRENJA, POZIVO" & _
                "DOBRENJA, SIFRAOPISAPLACANJAVIRMAN, OPISPLACANJAVIRMAN, DATUMVALUTE, DATUMPODNO" & _
                "SENJA, IZVORDOKUMENTA, OZNACEN, IZNOS, NAMJENA) VALUES (@SIFRAOBRACUNAVIRMAN, @P" & _
                "LA1, @PLA2, @PLA3, @BROJRACUNAPLA, @POZIVZADUZENJA, @MODELZADUZENJA, @PRI1, @PRI" & _
                "2, @PRI3, @BROJRACUNAPRI, @MODELODOBRENJA, @POZIVODOBRENJA, @SIFRAOPISAPLACANJAV" & _
                "IRMAN, @OPISPLACANJAVIRMAN, @DATUMVALUTE, @DATUMPODNOSENJA, @IZVORDOKUMENTA, @OZ" & _
                "NACEN, @IZNOS, @NAMJENA); SELECT IDVIRMAN, SIFRAOBRACUNAVIRMAN, PLA1, PLA2, PLA3" & _
                ", BROJRACUNAPLA, POZIVZADUZENJA, MODELZADUZENJA, PRI1, PRI2, PRI3, BROJRACUNAPRI" & _
                ", MODELODOBRENJA, POZIVODOBRENJA, SIFRAOPISAPLACANJAVIRMAN, OPISPLACANJAVIRMAN, " & _
                "DATUMVALUTE, DATUMPODNOSENJA, IZVORDOKUMENTA, OZNACEN, IZNOS, NAMJENA FROM VIRMAN" & _
                "I WHERE (IDVIRMAN = @@IDENTITY)"
            Me.SqlInsertCommand1.Connection = Me.SqlConnection2
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOBRACUNAVIRMAN", System.Data.SqlDbType.NVarChar, 11, "SIFRAOBRACUNAVIRMAN"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PLA1", System.Data.SqlDbType.NVarChar, 20, "PLA1"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PLA2", System.Data.SqlDbType.NVarChar, 20, "PLA2"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PLA3", System.Data.SqlDbType.NVarChar, 20, "PLA3"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJRACUNAPLA", System.Data.SqlDbType.NVarChar, 18, "BROJRACUNAPLA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POZIVZADUZENJA", System.Data.SqlDbType.NVarChar, 22, "POZIVZADUZENJA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MODELZADUZENJA", System.Data.SqlDbType.NVarChar, 2, "MODELZADUZENJA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRI1", System.Data.SqlDbType.NVarChar, 20, "PRI1"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRI2", System.Data.SqlDbType.NVarChar, 20, "PRI2"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRI3", System.Data.SqlDbType.NVarChar, 20, "PRI3"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJRACUNAPRI", System.Data.SqlDbType.NVarChar, 18, "BROJRACUNAPRI"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MODELODOBRENJA", System.Data.SqlDbType.NVarChar, 2, "MODELODOBRENJA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POZIVODOBRENJA", System.Data.SqlDbType.NVarChar, 22, "POZIVODOBRENJA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOPISAPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 2, "SIFRAOPISAPLACANJAVIRMAN"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPISPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 36, "OPISPLACANJAVIRMAN"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMVALUTE", System.Data.SqlDbType.DateTime, 8, "DATUMVALUTE"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMPODNOSENJA", System.Data.SqlDbType.DateTime, 8, "DATUMPODNOSENJA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZVORDOKUMENTA", System.Data.SqlDbType.NVarChar, 3, "IZVORDOKUMENTA"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OZNACEN", System.Data.SqlDbType.Bit, 1, "OZNACEN"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOS", System.Data.SqlDbType.Money, 8, "IZNOS"))
            Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAMJENA", System.Data.SqlDbType.NVarChar, 20, "NAMJENA"))
            '
            'SqlSelectCommand1
            '
            Me.SqlSelectCommand1.CommandText = "SELECT IDVIRMAN, SIFRAOBRACUNAVIRMAN, PLA1, PLA2, PLA3, BROJRACUNAPLA, POZIVZADUZE" & _
                "NJA, MODELZADUZENJA, PRI1, PRI2, PRI3, BROJRACUNAPRI, MODELODOBRENJA, POZIVODOBRE" & _
                "NJA, SIFRAOPISAPLACANJAVIRMAN, OPISPLACANJAVIRMAN, DATUMVALUTE, DATUMPODNOSENJA," & _
                " IZVORDOKUMENTA, OZNACEN, IZNOS, NAMJENA FROM VIRMANI WHERE (SIFRAOBRACUNAVIRMAN " & _
                "= @sifraobracuna)"
            Me.SqlSelectCommand1.Connection = Me.SqlConnection2
            Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@sifraobracuna", System.Data.SqlDbType.NVarChar, 11, "SIFRAOBRACUNAVIRMAN"))
            '
            'SqlUpdateCommand1
            '
            Me.SqlUpdateCommand1.CommandText = "UPDATE VIRMANI SET SIFRAOBRACUNAVIRMAN = @SIFRAOBRACUNAVIRMAN, PLA1 = @PLA1, PLA2" & _
                " = @PLA2, PLA3 = @PLA3, BROJRACUNAPLA = @BROJRACUNAPLA, POZIVZADUZENJA = @POZIVZ" & _
                "ADUZENJA, MODELZADUZENJA = @MODELZADUZENJA, PRI1 = @PRI1, PRI2 = @PRI2, PRI3 = @" & _
                "PRI3, BROJRACUNAPRI = @BROJRACUNAPRI, MODELODOBRENJA = @MODELODOBRENJA, POZIVODO" & _
                "BRENJA = @POZIVODOBRENJA, SIFRAOPISAPLACANJAVIRMAN = @SIFRAOPISAPLACANJAVIRMAN, " & _
                "OPISPLACANJAVIRMAN = @OPISPLACANJAVIRMAN, DATUMVALUTE = @DATUMVALUTE, DATUMPODNO" & _
                "SENJA = @DATUMPODNOSENJA, IZVORDOKUMENTA = @IZVORDOKUMENTA, OZNACEN = @OZNACEN, " & _
                "IZNOS = @IZNOS, NAMJENA = @NAMJENA WHERE (IDVIRMAN = @Original_IDVIRMAN) AND (BR" & _
                "OJRACUNAPLA = @Original_BROJRACUNAPLA OR @Original_BROJRACUNAPLA IS NULL AND BRO" & _
                "JRACUNAPLA IS NULL) AND (BROJRACUNAPRI = @Original_BROJRACUNAPRI OR @Original_BR" & _
                "OJRACUNAPRI IS NULL AND BROJRACUNAPRI IS NULL) AND (DATUMPODNOSENJA = @Original_D" & _
                "ATUMPODNOSENJA OR @Original_DATUMPODNOSENJA IS NULL AND DATUMPODNOSENJA IS NULL)" & _
                " AND (DATUMVALUTE = @Original_DATUMVALUTE OR @Original_DATUMVALUTE IS NULL AND D" & _
                "ATUMVALUTE IS NULL) AND (IZNOS = @Original_IZNOS OR @Original_IZNOS IS NULL AND " & _
                "IZNOS IS NULL) AND (IZVORDOKUMENTA = @Original_IZVORDOKUMENTA OR @Original_IZVOR" & _
                "DOKUMENTA IS NULL AND IZVORDOKUMENTA IS NULL) AND (MODELODOBRENJA = @Original_MOD" & _
                "ELODOBRENJA OR @Original_MODELODOBRENJA IS NULL AND MODELODOBRENJA IS NULL) AND (" & _
                "MODELZADUZENJA = @Original_MODELZADUZENJA OR @Original_MODELZADUZENJA IS NULL AN" & _
                "D MODELZADUZENJA IS NULL) AND (NAMJENA = @Original_NAMJENA) AND (OPISPLACANJAVIR" & _
                "MAN = @Original_OPISPLACANJAVIRMAN OR @Original_OPISPLACANJAVIRMAN IS NULL AND O" & _
                "PISPLACANJAVIRMAN IS NULL) AND (OZNACEN = @Original_OZNACEN OR @Original_OZNACEN" & _
                " IS NULL AND OZNACEN IS NULL) AND (PLA1 = @Original_PLA1 OR @Original_PLA1 IS NUL" & _
                "L AND PLA1 IS NULL) AND (PLA2 = @Original_PLA2 OR @Original_PLA2 IS NULL AND PLA" & _
                "2 IS NULL) AND (PLA3 = @Original_PLA3 OR @Original_PLA3 IS NULL AND PLA3 IS NULL" & _
                ") AND (POZIVODOBRENJA = @Original_POZIVODOBRENJA OR @Original_POZIVODOBRENJA IS " & _
                "NULL AND POZIVODOBRENJA IS NULL) AND (POZIVZADUZENJA = @Original_POZIVZADUZENJA O" & _
                "R @Original_POZIVZADUZENJA IS NULL AND POZIVZADUZENJA IS NULL) AND (PRI1 = @Origi" & _
                "nal_PRI1 OR @Original_PRI1 IS NULL AND PRI1 IS NULL) AND (PRI2 = @Original_PRI2 " & _
                "OR @Original_PRI2 IS NULL AND PRI2 IS NULL) AND (PRI3 = @Original_PRI3 OR @Origi" & _
                "nal_PRI3 IS NULL AND PRI3 IS NULL) AND (SIFRAOBRACUNAVIRMAN = @Original_SIFRAOBRA" & _
                "CUNAVIRMAN) AND (SIFRAOPISAPLACANJAVIRMAN = @Original_SIFRAOPISAPLACANJAVIRMAN O" & _
                "R @Original_SIFRAOPISAPLACANJAVIRMAN IS NULL AND SIFRAOPISAPLACANJAVIRMAN IS NUL" & _
                "L); SELECT IDVIRMAN, SIFRAOBRACUNAVIRMAN, PLA1, PLA2, PLA3, BROJRACUNAPLA, POZIV" & _
                "ZADUZENJA, MODELZADUZENJA, PRI1, PRI2, PRI3, BROJRACUNAPRI, MODELODOBRENJA, POZI" & _
                "VODOBRENJA, SIFRAOPISAPLACANJAVIRMAN, OPISPLACANJAVIRMAN, DATUMVALUTE, DATUMPODN" & _
                "OSENJA, IZVORDOKUMENTA, OZNACEN, IZNOS, NAMJENA FROM VIRMANI WHERE (IDVIRMAN = @I" & _
                "DVIRMAN)"
            Me.SqlUpdateCommand1.Connection = Me.SqlConnection2
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOBRACUNAVIRMAN", System.Data.SqlDbType.NVarChar, 11, "SIFRAOBRACUNAVIRMAN"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PLA1", System.Data.SqlDbType.NVarChar, 20, "PLA1"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PLA2", System.Data.SqlDbType.NVarChar, 20, "PLA2"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PLA3", System.Data.SqlDbType.NVarChar, 20, "PLA3"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJRACUNAPLA", System.Data.SqlDbType.NVarChar, 18, "BROJRACUNAPLA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POZIVZADUZENJA", System.Data.SqlDbType.NVarChar, 22, "POZIVZADUZENJA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MODELZADUZENJA", System.Data.SqlDbType.NVarChar, 2, "MODELZADUZENJA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRI1", System.Data.SqlDbType.NVarChar, 20, "PRI1"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRI2", System.Data.SqlDbType.NVarChar, 20, "PRI2"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PRI3", System.Data.SqlDbType.NVarChar, 20, "PRI3"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJRACUNAPRI", System.Data.SqlDbType.NVarChar, 18, "BROJRACUNAPRI"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MODELODOBRENJA", System.Data.SqlDbType.NVarChar, 2, "MODELODOBRENJA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POZIVODOBRENJA", System.Data.SqlDbType.NVarChar, 22, "POZIVODOBRENJA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SIFRAOPISAPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 2, "SIFRAOPISAPLACANJAVIRMAN"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPISPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 36, "OPISPLACANJAVIRMAN"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMVALUTE", System.Data.SqlDbType.DateTime, 8, "DATUMVALUTE"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMPODNOSENJA", System.Data.SqlDbType.DateTime, 8, "DATUMPODNOSENJA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZVORDOKUMENTA", System.Data.SqlDbType.NVarChar, 3, "IZVORDOKUMENTA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OZNACEN", System.Data.SqlDbType.Bit, 1, "OZNACEN"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IZNOS", System.Data.SqlDbType.Money, 8, "IZNOS"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAMJENA", System.Data.SqlDbType.NVarChar, 20, "NAMJENA"))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDVIRMAN", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BROJRACUNAPLA", System.Data.SqlDbType.NVarChar, 18, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BROJRACUNAPLA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BROJRACUNAPRI", System.Data.SqlDbType.NVarChar, 18, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BROJRACUNAPRI", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DATUMPODNOSENJA", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DATUMPODNOSENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DATUMVALUTE", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DATUMVALUTE", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IZNOS", System.Data.SqlDbType.Money, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IZNOS", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IZVORDOKUMENTA", System.Data.SqlDbType.NVarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IZVORDOKUMENTA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MODELODOBRENJA", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MODELODOBRENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MODELZADUZENJA", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MODELZADUZENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_NAMJENA", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NAMJENA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_OPISPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 36, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OPISPLACANJAVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_OZNACEN", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OZNACEN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PLA1", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PLA1", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PLA2", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PLA2", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PLA3", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PLA3", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_POZIVODOBRENJA", System.Data.SqlDbType.NVarChar, 22, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "POZIVODOBRENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_POZIVZADUZENJA", System.Data.SqlDbType.NVarChar, 22, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "POZIVZADUZENJA", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PRI1", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRI1", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PRI2", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRI2", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_PRI3", System.Data.SqlDbType.NVarChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PRI3", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SIFRAOBRACUNAVIRMAN", System.Data.SqlDbType.NVarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SIFRAOBRACUNAVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SIFRAOPISAPLACANJAVIRMAN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SIFRAOPISAPLACANJAVIRMAN", System.Data.DataRowVersion.Original, Nothing))
            Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDVIRMAN", System.Data.SqlDbType.Int, 4, "IDVIRMAN"))
            '
            'SqlConnection1
            '
            Me.SqlConnection1.ConnectionString = "workstation id=dbserver.example;packet size=4096;user id=sa;data source=dbserver.example;persist secu" & _
                "rity info=False;initial catalog=VGOD"
            '
            'UltraExplorerBar1
            '
            Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
            Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.UltraExplorerBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
            UltraExplorerBarGroup1.Settings.ContainerHeight = 284
            UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
            UltraExplorerBarGroup1.Text = "Parametri virmana"
            UltraExplorerBarItem1.Key = "OTVORIOBRACUN"
            UltraExplorerBarItem1.Text = "Ponovno stvori virmane"
            UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
            UltraExplorerBarGroup2.Key = "lista"
            UltraExplorerBarGroup2.Text = "Lista virmana"
            UltraExplorerBarGroup2.Visible = False
            UltraExplorerBarGroup3.Expanded = False
            UltraExplorerBarItem4.Key = "oznacisve"
            UltraExplorerBarItem4.Text = "Označi sve"
            UltraExplorerBarItem5.Key = "skinioznake"
            UltraExplorerBarItem5.Text = "Skini oznake"
            UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4, UltraExplorerBarItem5})
            UltraExplorerBarGroup3.Text = "Oznake"
            UltraExplorerBarGroup3.Visible = False
            UltraExplorerBarGroup4.Expanded = False
            UltraExplorerBarItem6.Key = "hub1matricni"
            UltraExplorerBarItem6.Text = "Matrični pisač - HUB-1 "
            UltraExplorerBarItem7.Key = "hub11matricni"
            UltraExplorerBarItem7.Text = "Matrični pisač - HUB 1-1 "
            UltraExplorerBarItem8.Key = "hub11laserski"
            UltraExplorerBarItem8.Text = "Laserski pisač - HUB 1-1 "
            UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem6, UltraExplorerBarItem7, UltraExplorerBarItem8})
            UltraExplorerBarGroup4.Text = "Ispis virmana"
            UltraExplorerBarGroup4.Visible = False
            UltraExplorerBarGroup5.Expanded = False
            UltraExplorerBarItem9.Key = "ispisizbrojni"
            UltraExplorerBarItem9.Text = "Ispis zbrojnog naloga"
            UltraExplorerBarItem10.Key = "zbrojninalog"
            UltraExplorerBarItem10.Text = "Snimi disketu zbrojnog naloga"
            UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem9, UltraExplorerBarItem10})
            UltraExplorerBarGroup5.Text = "Zbrojni nalog"
            UltraExplorerBarGroup5.Visible = False
            UltraExplorerBarItem2.Key = "lista"
            UltraExplorerBarItem2.Text = "Ispis liste isplata za banke"
            UltraExplorerBarItem3.Key = "disketa"
            UltraExplorerBarItem3.Text = "Snimi disketu za banku"
            UltraExplorerBarGroup6.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2, UltraExplorerBarItem3})
            UltraExplorerBarGroup6.Text = "Disketa za banku"
            UltraExplorerBarGroup6.Visible = False
            UltraExplorerBarItem11.Key = "HZZOLISTA"
            UltraExplorerBarItem11.Text = "Ispis liste uplata"
            UltraExplorerBarItem12.Key = "HZZODISKETA"
            UltraExplorerBarItem12.Text = "Snimi disketu za HZZO"
            UltraExplorerBarGroup7.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem11, UltraExplorerBarItem12})
            UltraExplorerBarGroup7.Key = "HZZO"
            UltraExplorerBarGroup7.Text = "Disketa HZZO"
            Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup6, UltraExplorerBarGroup7})
            Me.UltraExplorerBar1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
            Me.UltraExplorerBar1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
            Me.UltraExplorerBar1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
            Me.UltraExplorerBar1.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
            Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
            Me.UltraExplorerBar1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance6
            Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 2
            Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 5
            Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 5
            Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Top = 2
            Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Bottom = 0
            Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Left = 2
            Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Right = 2
            Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Top = 0
            Me.UltraExplorerBar1.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
            Me.UltraExplorerBar1.GroupSpacing = 0
            Me.UltraExplorerBar1.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
            Me.UltraExplorerBar1.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
            Me.UltraExplorerBar1.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
            Me.UltraExplorerBar1.ItemSettings.Height = 18
            Me.UltraExplorerBar1.ItemSettings.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.ItemStyle)
            Me.UltraExplorerBar1.Location = New System.Drawing.Point(672, 0)
            Me.UltraExplorerBar1.Margins.Bottom = 2
            Me.UltraExplorerBar1.Margins.Left = 0
            Me.UltraExplorerBar1.Margins.Right = 0
            Me.UltraExplorerBar1.Margins.Top = 2
            Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
            Me.UltraExplorerBar1.NavigationAllowGroupReorder = False
            Me.UltraExplorerBar1.Size = New System.Drawing.Size(250, 588)
            Me.UltraExplorerBar1.Style = CType(4, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
            Me.UltraExplorerBar1.TabIndex = 198
            '
            'GroupBox1
            '
            Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
            Me.GroupBox1.Controls.Add(Me.UltraGrid1)
            Me.GroupBox1.Location = New System.Drawing.Point(4, -4)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(666, 590)
            Me.GroupBox1.TabIndex = 0
            Me.GroupBox1.TabStop = False
            '
            'S_OD_REKAP_ISPLATA
            '
            Me.S_OD_REKAP_ISPLATA.CommandText = "dbo.[S_OD_REKAP_ISPLATA]"
            Me.S_OD_REKAP_ISPLATA.CommandType = System.Data.CommandType.StoredProcedure
            Me.S_OD_REKAP_ISPLATA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
            Me.S_OD_REKAP_ISPLATA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11))
            '
            'DsTotaliUstanove1
            '
            Me.DsTotaliUstanove1.DataSetName = "dsTotaliUstanove"
            Me.DsTotaliUstanove1.Locale = New System.Globalization.CultureInfo("hr-HR")
            '
            'frmVirmani
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
            Me.ClientSize = New System.Drawing.Size(922, 588)
            Me.Controls.Add(Me.GroupBox1)
            Me.Controls.Add(Me.UltraExplorerBar1)
            Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.KeyPreview = True
            Me.Name = "frmVirmani"
            Me.Text = "  Virmani"
            Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
            CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraGroupBox1.ResumeLayout(False)
            Me.autoPozivPanel.ResumeLayout(False)
            CType(Me.izvordokumenta, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DATUMIZVRSENJA, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DATUMPREDAJE, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraGroupBox2.ResumeLayout(False)
            CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.VirmaniDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraExplorerBar1.ResumeLayout(False)
            Me.GroupBox1.ResumeLayout(False)
            CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
