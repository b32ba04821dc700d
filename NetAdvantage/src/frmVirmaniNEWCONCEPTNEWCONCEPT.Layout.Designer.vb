Partial Class frmVirmaniNEWCONCEPTNEWCONCEPT

    ''' <summary>
    ''' The payment-order screen, laid out as frmVirmani's: the left explorer bar holds the run and
    ''' order parameters ("Parametri virmana") and the order list ("lista", shown once a run is chosen,
    ''' its height following the bar); the right explorer bar holds the printouts and files, keyed as
    ''' UltraExplorerBar2_ItemClick expects. The list is read by SqlDataAdapter1 with frmVirmani's
    ''' query plus the HUB-3 columns this screen writes out.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraExplorerBar2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.autoPozivPanel = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.minimizeLabel = New System.Windows.Forms.Label()
        Me.autoPozivModelText = New System.Windows.Forms.TextBox()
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
        Me.CheckBoxUseMBoverOIB = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DATUMIZVRSENJA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.DATUMPREDAJE = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sifraobracuna = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblPlatitelj = New System.Windows.Forms.Label()
        Me.lblZiroRacunPlatitelja = New System.Windows.Forms.Label()
        Me.ubtnVirmaniOznaciSve = New Infragistics.Win.Misc.UltraButton()
        Me.ubtnVirmaniMakniOznake = New Infragistics.Win.Misc.UltraButton()
        Me.ubtnVirmaniResetiraj = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.imlOznake = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor10 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor11 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor12 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor13 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor14 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor15 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor16 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraDateTimeEditor2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.VirmaniDataSet1 = New ZalbeNex.VIRMANIDataSet()
        Me.DsTotaliUstanove1 = New dsTotaliUstanove()
        Me.dsKrizniPorez = New KrizniPorezDS()
        Me.SqlConn = New System.Data.SqlClient.SqlConnection()
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.daKrizniPorez = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDeleteCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.daKrizniPorezStavke = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDeleteCommand3 = New System.Data.SqlClient.SqlCommand()
        Me.S_OD_REKAP_ISPLATA = New System.Data.SqlClient.SqlCommand()
        Me.SuspendLayout()
        '
        'UltraGroupBox2: the run the orders belong to
        '
        Me.UltraGroupBox2.Controls.Add(Me.sifraobracuna)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(232, 32)
        Me.UltraGroupBox2.TabIndex = 0
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.Text = "Za obračun:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        EditorButton1.Text = "Odaberi"
        Me.sifraobracuna.ButtonsRight.Add(EditorButton1)
        Me.sifraobracuna.Location = New System.Drawing.Point(76, 4)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.Size = New System.Drawing.Size(134, 21)
        Me.sifraobracuna.TabIndex = 0
        Me.sifraobracuna.Text = "(nije odabran)"
        '
        'UltraGroupBox1: payer, document source, dates and the reference settings
        '
        Me.UltraGroupBox1.Controls.Add(Me.autoPozivPanel)
        Me.UltraGroupBox1.Controls.Add(Me.izvordokumenta)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnIsplatiteljRiznica)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnIsplatiteljKorisnik)
        Me.UltraGroupBox1.Controls.Add(Me.poreziprirez)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.pozivizaduzenja)
        Me.UltraGroupBox1.Controls.Add(Me.CheckBoxUseMBoverOIB)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.CheckBox1)
        Me.UltraGroupBox1.Controls.Add(Me.DATUMIZVRSENJA)
        Me.UltraGroupBox1.Controls.Add(Me.DATUMPREDAJE)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 34)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(232, 282)
        Me.UltraGroupBox1.TabIndex = 1
        Me.Label5.Location = New System.Drawing.Point(8, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 20)
        Me.Label5.Text = "Isplatitelj:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbtnIsplatiteljKorisnik.Checked = True
        Me.rbtnIsplatiteljKorisnik.Location = New System.Drawing.Point(62, 6)
        Me.rbtnIsplatiteljKorisnik.Name = "rbtnIsplatiteljKorisnik"
        Me.rbtnIsplatiteljKorisnik.Size = New System.Drawing.Size(88, 20)
        Me.rbtnIsplatiteljKorisnik.TabIndex = 1
        Me.rbtnIsplatiteljKorisnik.TabStop = True
        Me.rbtnIsplatiteljKorisnik.Text = "vlastiti račun"
        Me.rbtnIsplatiteljRiznica.Location = New System.Drawing.Point(164, 6)
        Me.rbtnIsplatiteljRiznica.Name = "rbtnIsplatiteljRiznica"
        Me.rbtnIsplatiteljRiznica.Size = New System.Drawing.Size(62, 20)
        Me.rbtnIsplatiteljRiznica.TabIndex = 2
        Me.rbtnIsplatiteljRiznica.Text = "riznica"
        Me.pozivizaduzenja.Location = New System.Drawing.Point(8, 28)
        Me.pozivizaduzenja.Name = "pozivizaduzenja"
        Me.pozivizaduzenja.Size = New System.Drawing.Size(218, 20)
        Me.pozivizaduzenja.TabIndex = 3
        Me.pozivizaduzenja.Text = "Virmani sa pozivima na broj zaduženja"
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 20)
        Me.Label3.Text = "Izvor dokumenta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(8, 80)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(204, 20)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.Text = "Ispis datuma na virmanima"
        Me.Label1.Location = New System.Drawing.Point(8, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 20)
        Me.Label1.Text = "Datum predaje:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DATUMPREDAJE.Location = New System.Drawing.Point(96, 100)
        Me.DATUMPREDAJE.Name = "DATUMPREDAJE"
        Me.DATUMPREDAJE.Size = New System.Drawing.Size(90, 21)
        Me.DATUMPREDAJE.TabIndex = 8
        Me.Label2.Location = New System.Drawing.Point(8, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 20)
        Me.Label2.Text = "Datum izvršenja:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DATUMIZVRSENJA.Location = New System.Drawing.Point(96, 124)
        Me.DATUMIZVRSENJA.Name = "DATUMIZVRSENJA"
        Me.DATUMIZVRSENJA.Size = New System.Drawing.Size(90, 21)
        Me.DATUMIZVRSENJA.TabIndex = 10
        Me.poreziprirez.Checked = True
        Me.poreziprirez.CheckState = System.Windows.Forms.CheckState.Checked
        Me.poreziprirez.Location = New System.Drawing.Point(8, 156)
        Me.poreziprirez.Name = "poreziprirez"
        Me.poreziprirez.Size = New System.Drawing.Size(218, 20)
        Me.poreziprirez.TabIndex = 11
        Me.poreziprirez.Text = "Zajednički virman poreza i prireza"
        Me.poreziprirez.Visible = False
        Me.CheckBoxUseMBoverOIB.Location = New System.Drawing.Point(8, 178)
        Me.CheckBoxUseMBoverOIB.Name = "CheckBoxUseMBoverOIB"
        Me.CheckBoxUseMBoverOIB.Size = New System.Drawing.Size(218, 20)
        Me.CheckBoxUseMBoverOIB.TabIndex = 12
        Me.CheckBoxUseMBoverOIB.Text = "Matični broj umjesto OIB-a"
        '
        'autoPozivPanel: the debit reference for payments from the own account; minimizeLabel folds it
        '
        Me.autoPozivPanel.Controls.Add(Me.Label6)
        Me.autoPozivPanel.Controls.Add(Me.minimizeLabel)
        Me.autoPozivPanel.Controls.Add(Me.Label7)
        Me.autoPozivPanel.Controls.Add(Me.autoPozivModelText)
        Me.autoPozivPanel.Controls.Add(Me.autoPozivOibText)
        Me.autoPozivPanel.Controls.Add(Me.autoPozivMjesecText)
        Me.autoPozivPanel.Controls.Add(Me.autoPozivModulCombo)
        Me.autoPozivPanel.Controls.Add(Me.applyPozivLink)
        Me.autoPozivPanel.Location = New System.Drawing.Point(5, 206)
        Me.autoPozivPanel.Name = "autoPozivPanel"
        Me.autoPozivPanel.Size = New System.Drawing.Size(224, 66)
        Me.autoPozivPanel.TabIndex = 13
        Me.autoPozivPanel.Visible = False
        Me.Label6.Location = New System.Drawing.Point(4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 14)
        Me.Label6.Text = "Poziv zaduženja isplate sa vlast. računa"
        Me.minimizeLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minimizeLabel.Location = New System.Drawing.Point(208, 0)
        Me.minimizeLabel.Name = "minimizeLabel"
        Me.minimizeLabel.Size = New System.Drawing.Size(14, 14)
        Me.minimizeLabel.Text = "_"
        Me.Label7.Location = New System.Drawing.Point(4, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 20)
        Me.Label7.Text = "HR"
        Me.autoPozivModelText.Location = New System.Drawing.Point(24, 24)
        Me.autoPozivModelText.Name = "autoPozivModelText"
        Me.autoPozivModelText.Size = New System.Drawing.Size(24, 20)
        Me.autoPozivModelText.TabIndex = 0
        Me.autoPozivOibText.Location = New System.Drawing.Point(50, 24)
        Me.autoPozivOibText.Name = "autoPozivOibText"
        Me.autoPozivOibText.ReadOnly = True
        Me.autoPozivOibText.Size = New System.Drawing.Size(84, 20)
        Me.autoPozivOibText.TabIndex = 1
        Me.autoPozivMjesecText.Location = New System.Drawing.Point(136, 24)
        Me.autoPozivMjesecText.Name = "autoPozivMjesecText"
        Me.autoPozivMjesecText.ReadOnly = True
        Me.autoPozivMjesecText.Size = New System.Drawing.Size(40, 20)
        Me.autoPozivMjesecText.TabIndex = 2
        Me.autoPozivModulCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.autoPozivModulCombo.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.autoPozivModulCombo.Location = New System.Drawing.Point(178, 24)
        Me.autoPozivModulCombo.Name = "autoPozivModulCombo"
        Me.autoPozivModulCombo.Size = New System.Drawing.Size(42, 21)
        Me.autoPozivModulCombo.TabIndex = 3
        Me.applyPozivLink.Location = New System.Drawing.Point(98, 50)
        Me.applyPozivLink.Name = "applyPozivLink"
        Me.applyPozivLink.Size = New System.Drawing.Size(122, 14)
        Me.applyPozivLink.TabIndex = 4
        Me.applyPozivLink.TabStop = True
        Me.applyPozivLink.Text = "Primjeni broj zaduženja"
        '
        'UltraExplorerBarContainerControl1 (group "Parametri virmana")
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(232, 318)
        '
        'UltraExplorerBarContainerControl2 (group "lista"): payer, the order list and its buttons
        '
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblPlatitelj)
        Me.Panel1.Controls.Add(Me.lblZiroRacunPlatitelja)
        Me.Panel1.Controls.Add(Me.ubtnVirmaniOznaciSve)
        Me.Panel1.Controls.Add(Me.ubtnVirmaniMakniOznake)
        Me.Panel1.Controls.Add(Me.ubtnVirmaniResetiraj)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(660, 52)
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.Text = "Platitelj:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlatitelj.Location = New System.Drawing.Point(64, 4)
        Me.lblPlatitelj.Name = "lblPlatitelj"
        Me.lblPlatitelj.Size = New System.Drawing.Size(380, 20)
        Me.lblPlatitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblZiroRacunPlatitelja.Location = New System.Drawing.Point(448, 4)
        Me.lblZiroRacunPlatitelja.Name = "lblZiroRacunPlatitelja"
        Me.lblZiroRacunPlatitelja.Size = New System.Drawing.Size(200, 20)
        Me.lblZiroRacunPlatitelja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ubtnVirmaniOznaciSve.Location = New System.Drawing.Point(4, 26)
        Me.ubtnVirmaniOznaciSve.Name = "ubtnVirmaniOznaciSve"
        Me.ubtnVirmaniOznaciSve.Size = New System.Drawing.Size(100, 22)
        Me.ubtnVirmaniOznaciSve.Text = "Označi sve"
        Me.ubtnVirmaniMakniOznake.Location = New System.Drawing.Point(108, 26)
        Me.ubtnVirmaniMakniOznake.Name = "ubtnVirmaniMakniOznake"
        Me.ubtnVirmaniMakniOznake.Size = New System.Drawing.Size(100, 22)
        Me.ubtnVirmaniMakniOznake.Text = "Skini oznake"
        Me.ubtnVirmaniResetiraj.Location = New System.Drawing.Point(212, 26)
        Me.ubtnVirmaniResetiraj.Name = "ubtnVirmaniResetiraj"
        Me.ubtnVirmaniResetiraj.Size = New System.Drawing.Size(120, 22)
        Me.ubtnVirmaniResetiraj.Text = "Prilagodi širine stupaca"
        Me.UltraButton1.Location = New System.Drawing.Point(336, 26)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(100, 22)
        Me.UltraButton1.Text = "Dodaj virman"
        Me.UltraGrid1.DataMember = "VIRMANI"
        Me.UltraGrid1.DataSource = Me.VirmaniDataSet1
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.TabIndex = 0
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraGrid1)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.Panel1)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(660, 500)
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Settings.ContainerHeight = 318
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Key = "parametri"
        UltraExplorerBarGroup1.Text = "Parametri virmana"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Settings.ContainerHeight = 500
        UltraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup2.Key = "lista"
        UltraExplorerBarGroup2.Text = "Lista virmana"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.TabIndex = 0
        '
        'UltraExplorerBar2: the printouts and files, keyed for UltraExplorerBar2_ItemClick
        '
        Me.UltraExplorerBar2.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() { _
            GrupaAkcija("Lista virmana", New String(,) {{"OTVORIOBRACUN", "Ponovno stvori virmane"}}), _
            GrupaAkcija("Ispis virmana", New String(,) {{"hub1matricni", "Matrični pisač - HUB-1"}, {"hub11matricni", "Matrični pisač - HUB 1-1"}, {"hub11laserski", "Laserski pisač - HUB 1-1"}, {"hub3matricni", "Matrični pisač - HUB-3"}, {"hub3alaserski", "Laserski pisač - HUB-3A"}}), _
            GrupaAkcija("Zbrojni nalog", New String(,) {{"ispisizbrojni", "Ispis zbrojnog naloga"}, {"zbrojninalog", "Snimi datoteku zbrojnog naloga"}, {"ispisizbrojni2013", "Ispis zbrojnog naloga (2013)"}, {"zbrojninalog2013", "Snimi datoteku zbrojnog naloga (2013)"}, {"prilog1", "Prilog 1"}}), _
            GrupaAkcija("Disketa za banku", New String(,) {{"lista", "Ispis liste isplata za banke"}, {"lista2013", "Ispis liste isplata za banke (2013)"}, {"disketa", "Snimi disketu za banku"}, {"disketa2013", "Snimi disketu za banku (2013)"}}), _
            GrupaAkcija("Disketa HZZO", New String(,) {{"HZZODISKETA", "Snimi disketu za HZZO"}})})
        Me.UltraExplorerBar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraExplorerBar2.Name = "UltraExplorerBar2"
        Me.UltraExplorerBar2.Size = New System.Drawing.Size(240, 588)
        Me.UltraExplorerBar2.TabIndex = 1
        '
        'VirmaniDataSet1, DsTotaliUstanove1, dsKrizniPorez
        '
        Me.VirmaniDataSet1.DataSetName = "VIRMANIDataSet"
        Me.VirmaniDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.DsTotaliUstanove1.DataSetName = "dsTotaliUstanove"
        Me.DsTotaliUstanove1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.dsKrizniPorez.DataSetName = "KrizniPorezDS"
        '
        'SqlDataAdapter1: the orders of the chosen run
        '
        Me.SqlSelectCommand1.CommandText = "SELECT IDVIRMAN, SIFRAOBRACUNAVIRMAN, PLA1, PLA2, PLA3, BROJRACUNAPLA, POZIVZADUZE" & _
            "NJA, MODELZADUZENJA, PRI1, PRI2, PRI3, BROJRACUNAPRI, MODELODOBRENJA, POZIVODOBRE" & _
            "NJA, SIFRAOPISAPLACANJAVIRMAN, OPISPLACANJAVIRMAN, DATUMVALUTE, DATUMPODNOSENJA," & _
            " IZVORDOKUMENTA, OZNACEN, IZNOS, NAMJENA, HUB3_SIFRANAMJENE, HUB3_HITNO, SIFRAVRSTEOSOBNOGPRIMANJA" & _
            " FROM VIRMANI WHERE (SIFRAOBRACUNAVIRMAN = @sifraobracuna)"
        Me.SqlSelectCommand1.Connection = Me.SqlConn
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@sifraobracuna", System.Data.SqlDbType.NVarChar, 11, "SIFRAOBRACUNAVIRMAN"))
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "VIRMANI")})
        '
        'daKrizniPorez: the crisis-tax settings (frmKrizniPorez's query)
        '
        Me.SqlSelectCommand2.CommandText = "SELECT KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, " & _
            "KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja," & _
            " KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniP" & _
            "orezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI, KrizniP" & _
            "orezPrimateljRacun FROM KrizniPorez"
        Me.SqlSelectCommand2.Connection = Me.SqlConn
        Me.daKrizniPorez.SelectCommand = Me.SqlSelectCommand2
        Me.daKrizniPorez.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "KrizniPorez")})
        '
        'S_OD_REKAP_ISPLATA
        '
        Me.S_OD_REKAP_ISPLATA.CommandText = "dbo.[S_OD_REKAP_ISPLATA]"
        Me.S_OD_REKAP_ISPLATA.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_REKAP_ISPLATA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11))
        '
        'frmVirmaniNEWCONCEPTNEWCONCEPT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(922, 588)
        Me.Controls.Add(Me.UltraExplorerBar1)
        Me.Controls.Add(Me.UltraExplorerBar2)
        Me.KeyPreview = True
        Me.Name = "frmVirmaniNEWCONCEPTNEWCONCEPT"
        Me.Text = "  Virmani"
        Me.ResumeLayout(False)
    End Sub

    Private Shared Function GrupaAkcija(ByVal naslov As String, ByVal stavke As String(,)) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim grupa As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        grupa.Text = naslov
        For i As Integer = 0 To stavke.GetLength(0) - 1
            Dim stavka As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
            stavka.Key = stavke(i, 0)
            stavka.Text = stavke(i, 1)
            grupa.Items.Add(stavka)
        Next
        Return grupa
    End Function

End Class
