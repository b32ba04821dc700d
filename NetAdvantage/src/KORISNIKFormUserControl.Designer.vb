Partial Class KORISNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDKORISNIK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDKORISNIK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1KORISNIK1NAZIV As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK1NAZIV As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK1ADRESA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK1ADRESA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK1MJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK1MJESTO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK1VBDI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK1VBDI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK1ZIRO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK1ZIRO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK2NAZIV As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK2NAZIV As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK2ADRESA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK2ADRESA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK2MJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK2MJESTO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK2VBDI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK2VBDI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KORISNIK2ZIRO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKORISNIK2ZIRO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MBKORISNIK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMBKORISNIK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MBKORISNIKJEDINICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMBKORISNIKJEDINICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JMBGKORISNIK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJMBGKORISNIK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OIBKORISNIK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOIBKORISNIK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KONTAKTOSOBA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKONTAKTOSOBA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KONTAKTTELEFON As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKONTAKTTELEFON As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1KONTAKTFAX As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textKONTAKTFAX As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1EMAIL As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textEMAIL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NADLEZNAPU As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNADLEZNAPU As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1STAZUKOEFICIJENTU As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkSTAZUKOEFICIJENTU As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1RKP As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textRKP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private dsKORISNIKDataSet1 As ZalbeNex.KORISNIKDataSet
    Private Form_Fill_Panel As System.Windows.Forms.Panel

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        Me.dsKORISNIKDataSet1 = New ZalbeNex.KORISNIKDataSet
        Me.label1IDKORISNIK = New Infragistics.Win.Misc.UltraLabel
        Me.textIDKORISNIK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1KORISNIK1NAZIV = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK1NAZIV = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK1ADRESA = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK1ADRESA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK1MJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK1MJESTO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK1VBDI = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK1VBDI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK1ZIRO = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK1ZIRO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK2NAZIV = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK2NAZIV = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK2ADRESA = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK2ADRESA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK2MJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK2MJESTO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK2VBDI = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK2VBDI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KORISNIK2ZIRO = New Infragistics.Win.Misc.UltraLabel
        Me.textKORISNIK2ZIRO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MBKORISNIK = New Infragistics.Win.Misc.UltraLabel
        Me.textMBKORISNIK = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MBKORISNIKJEDINICA = New Infragistics.Win.Misc.UltraLabel
        Me.textMBKORISNIKJEDINICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JMBGKORISNIK = New Infragistics.Win.Misc.UltraLabel
        Me.textJMBGKORISNIK = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OIBKORISNIK = New Infragistics.Win.Misc.UltraLabel
        Me.textOIBKORISNIK = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KONTAKTOSOBA = New Infragistics.Win.Misc.UltraLabel
        Me.textKONTAKTOSOBA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KONTAKTTELEFON = New Infragistics.Win.Misc.UltraLabel
        Me.textKONTAKTTELEFON = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1KONTAKTFAX = New Infragistics.Win.Misc.UltraLabel
        Me.textKONTAKTFAX = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1EMAIL = New Infragistics.Win.Misc.UltraLabel
        Me.textEMAIL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NADLEZNAPU = New Infragistics.Win.Misc.UltraLabel
        Me.textNADLEZNAPU = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1STAZUKOEFICIJENTU = New Infragistics.Win.Misc.UltraLabel
        Me.checkSTAZUKOEFICIJENTU = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1RKP = New Infragistics.Win.Misc.UltraLabel
        Me.textRKP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDKORISNIK, textIDKORISNIK
        '
        Me.label1IDKORISNIK.Location = New System.Drawing.Point(3, 4)
        Me.label1IDKORISNIK.Name = "label1IDKORISNIK"
        Me.label1IDKORISNIK.Size = New System.Drawing.Size(230, 20)
        Me.label1IDKORISNIK.Text = "Šifra korisnika:"
        Me.textIDKORISNIK.ContextMenu = Me.contextMenu1
        Me.textIDKORISNIK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.IDKORISNIK"))
        Me.textIDKORISNIK.Location = New System.Drawing.Point(240, 4)
        Me.textIDKORISNIK.MaskInput = "{LOC}-nnnnn"
        Me.textIDKORISNIK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDKORISNIK.Name = "textIDKORISNIK"
        Me.textIDKORISNIK.Size = New System.Drawing.Size(100, 21)
        Me.textIDKORISNIK.TabIndex = 0
        Me.textIDKORISNIK.Tag = "IDKORISNIK"
        '
        'label1KORISNIK1NAZIV, textKORISNIK1NAZIV
        '
        Me.label1KORISNIK1NAZIV.Location = New System.Drawing.Point(3, 30)
        Me.label1KORISNIK1NAZIV.Name = "label1KORISNIK1NAZIV"
        Me.label1KORISNIK1NAZIV.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK1NAZIV.Text = "Naziv (korisnik):"
        Me.textKORISNIK1NAZIV.ContextMenu = Me.contextMenu1
        Me.textKORISNIK1NAZIV.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK1NAZIV"))
        Me.textKORISNIK1NAZIV.Location = New System.Drawing.Point(240, 30)
        Me.textKORISNIK1NAZIV.MaxLength = 50
        Me.textKORISNIK1NAZIV.Name = "textKORISNIK1NAZIV"
        Me.textKORISNIK1NAZIV.Size = New System.Drawing.Size(412, 21)
        Me.textKORISNIK1NAZIV.TabIndex = 1
        Me.textKORISNIK1NAZIV.Tag = "KORISNIK1NAZIV"
        '
        'label1KORISNIK1ADRESA, textKORISNIK1ADRESA
        '
        Me.label1KORISNIK1ADRESA.Location = New System.Drawing.Point(3, 56)
        Me.label1KORISNIK1ADRESA.Name = "label1KORISNIK1ADRESA"
        Me.label1KORISNIK1ADRESA.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK1ADRESA.Text = "Ulica i broj (korisnik):"
        Me.textKORISNIK1ADRESA.ContextMenu = Me.contextMenu1
        Me.textKORISNIK1ADRESA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK1ADRESA"))
        Me.textKORISNIK1ADRESA.Location = New System.Drawing.Point(240, 56)
        Me.textKORISNIK1ADRESA.MaxLength = 50
        Me.textKORISNIK1ADRESA.Name = "textKORISNIK1ADRESA"
        Me.textKORISNIK1ADRESA.Size = New System.Drawing.Size(412, 21)
        Me.textKORISNIK1ADRESA.TabIndex = 2
        Me.textKORISNIK1ADRESA.Tag = "KORISNIK1ADRESA"
        '
        'label1KORISNIK1MJESTO, textKORISNIK1MJESTO
        '
        Me.label1KORISNIK1MJESTO.Location = New System.Drawing.Point(3, 82)
        Me.label1KORISNIK1MJESTO.Name = "label1KORISNIK1MJESTO"
        Me.label1KORISNIK1MJESTO.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK1MJESTO.Text = "Mjesto (korisnik):"
        Me.textKORISNIK1MJESTO.ContextMenu = Me.contextMenu1
        Me.textKORISNIK1MJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK1MJESTO"))
        Me.textKORISNIK1MJESTO.Location = New System.Drawing.Point(240, 82)
        Me.textKORISNIK1MJESTO.MaxLength = 50
        Me.textKORISNIK1MJESTO.Name = "textKORISNIK1MJESTO"
        Me.textKORISNIK1MJESTO.Size = New System.Drawing.Size(412, 21)
        Me.textKORISNIK1MJESTO.TabIndex = 3
        Me.textKORISNIK1MJESTO.Tag = "KORISNIK1MJESTO"
        '
        'label1KORISNIK1VBDI, textKORISNIK1VBDI
        '
        Me.label1KORISNIK1VBDI.Location = New System.Drawing.Point(3, 108)
        Me.label1KORISNIK1VBDI.Name = "label1KORISNIK1VBDI"
        Me.label1KORISNIK1VBDI.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK1VBDI.Text = "VBDI žiro računa korisnika:"
        Me.textKORISNIK1VBDI.ContextMenu = Me.contextMenu1
        Me.textKORISNIK1VBDI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK1VBDI"))
        Me.textKORISNIK1VBDI.Location = New System.Drawing.Point(240, 108)
        Me.textKORISNIK1VBDI.MaxLength = 7
        Me.textKORISNIK1VBDI.Name = "textKORISNIK1VBDI"
        Me.textKORISNIK1VBDI.Size = New System.Drawing.Size(68, 21)
        Me.textKORISNIK1VBDI.TabIndex = 4
        Me.textKORISNIK1VBDI.Tag = "KORISNIK1VBDI"
        '
        'label1KORISNIK1ZIRO, textKORISNIK1ZIRO
        '
        Me.label1KORISNIK1ZIRO.Location = New System.Drawing.Point(3, 134)
        Me.label1KORISNIK1ZIRO.Name = "label1KORISNIK1ZIRO"
        Me.label1KORISNIK1ZIRO.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK1ZIRO.Text = "Broj žiro računa korisnika:"
        Me.textKORISNIK1ZIRO.ContextMenu = Me.contextMenu1
        Me.textKORISNIK1ZIRO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK1ZIRO"))
        Me.textKORISNIK1ZIRO.Location = New System.Drawing.Point(240, 134)
        Me.textKORISNIK1ZIRO.MaxLength = 10
        Me.textKORISNIK1ZIRO.Name = "textKORISNIK1ZIRO"
        Me.textKORISNIK1ZIRO.Size = New System.Drawing.Size(92, 21)
        Me.textKORISNIK1ZIRO.TabIndex = 5
        Me.textKORISNIK1ZIRO.Tag = "KORISNIK1ZIRO"
        '
        'label1KORISNIK2NAZIV, textKORISNIK2NAZIV
        '
        Me.label1KORISNIK2NAZIV.Location = New System.Drawing.Point(3, 160)
        Me.label1KORISNIK2NAZIV.Name = "label1KORISNIK2NAZIV"
        Me.label1KORISNIK2NAZIV.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK2NAZIV.Text = "Naziv (riznica):"
        Me.textKORISNIK2NAZIV.ContextMenu = Me.contextMenu1
        Me.textKORISNIK2NAZIV.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK2NAZIV"))
        Me.textKORISNIK2NAZIV.Location = New System.Drawing.Point(240, 160)
        Me.textKORISNIK2NAZIV.MaxLength = 50
        Me.textKORISNIK2NAZIV.Name = "textKORISNIK2NAZIV"
        Me.textKORISNIK2NAZIV.Size = New System.Drawing.Size(412, 21)
        Me.textKORISNIK2NAZIV.TabIndex = 6
        Me.textKORISNIK2NAZIV.Tag = "KORISNIK2NAZIV"
        '
        'label1KORISNIK2ADRESA, textKORISNIK2ADRESA
        '
        Me.label1KORISNIK2ADRESA.Location = New System.Drawing.Point(3, 186)
        Me.label1KORISNIK2ADRESA.Name = "label1KORISNIK2ADRESA"
        Me.label1KORISNIK2ADRESA.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK2ADRESA.Text = "Ulica i broj (riznica):"
        Me.textKORISNIK2ADRESA.ContextMenu = Me.contextMenu1
        Me.textKORISNIK2ADRESA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK2ADRESA"))
        Me.textKORISNIK2ADRESA.Location = New System.Drawing.Point(240, 186)
        Me.textKORISNIK2ADRESA.MaxLength = 50
        Me.textKORISNIK2ADRESA.Name = "textKORISNIK2ADRESA"
        Me.textKORISNIK2ADRESA.Size = New System.Drawing.Size(412, 21)
        Me.textKORISNIK2ADRESA.TabIndex = 7
        Me.textKORISNIK2ADRESA.Tag = "KORISNIK2ADRESA"
        '
        'label1KORISNIK2MJESTO, textKORISNIK2MJESTO
        '
        Me.label1KORISNIK2MJESTO.Location = New System.Drawing.Point(3, 212)
        Me.label1KORISNIK2MJESTO.Name = "label1KORISNIK2MJESTO"
        Me.label1KORISNIK2MJESTO.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK2MJESTO.Text = "Mjesto (riznica):"
        Me.textKORISNIK2MJESTO.ContextMenu = Me.contextMenu1
        Me.textKORISNIK2MJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK2MJESTO"))
        Me.textKORISNIK2MJESTO.Location = New System.Drawing.Point(240, 212)
        Me.textKORISNIK2MJESTO.MaxLength = 50
        Me.textKORISNIK2MJESTO.Name = "textKORISNIK2MJESTO"
        Me.textKORISNIK2MJESTO.Size = New System.Drawing.Size(412, 21)
        Me.textKORISNIK2MJESTO.TabIndex = 8
        Me.textKORISNIK2MJESTO.Tag = "KORISNIK2MJESTO"
        '
        'label1KORISNIK2VBDI, textKORISNIK2VBDI
        '
        Me.label1KORISNIK2VBDI.Location = New System.Drawing.Point(3, 238)
        Me.label1KORISNIK2VBDI.Name = "label1KORISNIK2VBDI"
        Me.label1KORISNIK2VBDI.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK2VBDI.Text = "VBDI žiro računa riznice:"
        Me.textKORISNIK2VBDI.ContextMenu = Me.contextMenu1
        Me.textKORISNIK2VBDI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK2VBDI"))
        Me.textKORISNIK2VBDI.Location = New System.Drawing.Point(240, 238)
        Me.textKORISNIK2VBDI.MaxLength = 7
        Me.textKORISNIK2VBDI.Name = "textKORISNIK2VBDI"
        Me.textKORISNIK2VBDI.Size = New System.Drawing.Size(68, 21)
        Me.textKORISNIK2VBDI.TabIndex = 9
        Me.textKORISNIK2VBDI.Tag = "KORISNIK2VBDI"
        '
        'label1KORISNIK2ZIRO, textKORISNIK2ZIRO
        '
        Me.label1KORISNIK2ZIRO.Location = New System.Drawing.Point(3, 264)
        Me.label1KORISNIK2ZIRO.Name = "label1KORISNIK2ZIRO"
        Me.label1KORISNIK2ZIRO.Size = New System.Drawing.Size(230, 20)
        Me.label1KORISNIK2ZIRO.Text = "Broj žiro računa riznice:"
        Me.textKORISNIK2ZIRO.ContextMenu = Me.contextMenu1
        Me.textKORISNIK2ZIRO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KORISNIK2ZIRO"))
        Me.textKORISNIK2ZIRO.Location = New System.Drawing.Point(240, 264)
        Me.textKORISNIK2ZIRO.MaxLength = 10
        Me.textKORISNIK2ZIRO.Name = "textKORISNIK2ZIRO"
        Me.textKORISNIK2ZIRO.Size = New System.Drawing.Size(92, 21)
        Me.textKORISNIK2ZIRO.TabIndex = 10
        Me.textKORISNIK2ZIRO.Tag = "KORISNIK2ZIRO"
        '
        'label1MBKORISNIK, textMBKORISNIK
        '
        Me.label1MBKORISNIK.Location = New System.Drawing.Point(3, 290)
        Me.label1MBKORISNIK.Name = "label1MBKORISNIK"
        Me.label1MBKORISNIK.Size = New System.Drawing.Size(230, 20)
        Me.label1MBKORISNIK.Text = "Matični broj korisnika:"
        Me.textMBKORISNIK.ContextMenu = Me.contextMenu1
        Me.textMBKORISNIK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.MBKORISNIK"))
        Me.textMBKORISNIK.Location = New System.Drawing.Point(240, 290)
        Me.textMBKORISNIK.MaxLength = 8
        Me.textMBKORISNIK.Name = "textMBKORISNIK"
        Me.textMBKORISNIK.Size = New System.Drawing.Size(76, 21)
        Me.textMBKORISNIK.TabIndex = 11
        Me.textMBKORISNIK.Tag = "MBKORISNIK"
        '
        'label1MBKORISNIKJEDINICA, textMBKORISNIKJEDINICA
        '
        Me.label1MBKORISNIKJEDINICA.Location = New System.Drawing.Point(3, 316)
        Me.label1MBKORISNIKJEDINICA.Name = "label1MBKORISNIKJEDINICA"
        Me.label1MBKORISNIKJEDINICA.Size = New System.Drawing.Size(230, 20)
        Me.label1MBKORISNIKJEDINICA.Text = "Jedinica korisnika:"
        Me.textMBKORISNIKJEDINICA.ContextMenu = Me.contextMenu1
        Me.textMBKORISNIKJEDINICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.MBKORISNIKJEDINICA"))
        Me.textMBKORISNIKJEDINICA.Location = New System.Drawing.Point(240, 316)
        Me.textMBKORISNIKJEDINICA.MaxLength = 4
        Me.textMBKORISNIKJEDINICA.Name = "textMBKORISNIKJEDINICA"
        Me.textMBKORISNIKJEDINICA.Size = New System.Drawing.Size(44, 21)
        Me.textMBKORISNIKJEDINICA.TabIndex = 12
        Me.textMBKORISNIKJEDINICA.Tag = "MBKORISNIKJEDINICA"
        '
        'label1JMBGKORISNIK, textJMBGKORISNIK
        '
        Me.label1JMBGKORISNIK.Location = New System.Drawing.Point(3, 342)
        Me.label1JMBGKORISNIK.Name = "label1JMBGKORISNIK"
        Me.label1JMBGKORISNIK.Size = New System.Drawing.Size(230, 20)
        Me.label1JMBGKORISNIK.Text = "JMBG korisnika:"
        Me.textJMBGKORISNIK.ContextMenu = Me.contextMenu1
        Me.textJMBGKORISNIK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.JMBGKORISNIK"))
        Me.textJMBGKORISNIK.Location = New System.Drawing.Point(240, 342)
        Me.textJMBGKORISNIK.MaxLength = 13
        Me.textJMBGKORISNIK.Name = "textJMBGKORISNIK"
        Me.textJMBGKORISNIK.Size = New System.Drawing.Size(116, 21)
        Me.textJMBGKORISNIK.TabIndex = 13
        Me.textJMBGKORISNIK.Tag = "JMBGKORISNIK"
        '
        'label1OIBKORISNIK, textOIBKORISNIK
        '
        Me.label1OIBKORISNIK.Location = New System.Drawing.Point(3, 368)
        Me.label1OIBKORISNIK.Name = "label1OIBKORISNIK"
        Me.label1OIBKORISNIK.Size = New System.Drawing.Size(230, 20)
        Me.label1OIBKORISNIK.Text = "OIB korisnika:"
        Me.textOIBKORISNIK.ContextMenu = Me.contextMenu1
        Me.textOIBKORISNIK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.OIBKORISNIK"))
        Me.textOIBKORISNIK.Location = New System.Drawing.Point(240, 368)
        Me.textOIBKORISNIK.MaxLength = 11
        Me.textOIBKORISNIK.Name = "textOIBKORISNIK"
        Me.textOIBKORISNIK.Size = New System.Drawing.Size(100, 21)
        Me.textOIBKORISNIK.TabIndex = 14
        Me.textOIBKORISNIK.Tag = "OIBKORISNIK"
        '
        'label1KONTAKTOSOBA, textKONTAKTOSOBA
        '
        Me.label1KONTAKTOSOBA.Location = New System.Drawing.Point(3, 394)
        Me.label1KONTAKTOSOBA.Name = "label1KONTAKTOSOBA"
        Me.label1KONTAKTOSOBA.Size = New System.Drawing.Size(230, 20)
        Me.label1KONTAKTOSOBA.Text = "Kontakt osoba:"
        Me.textKONTAKTOSOBA.ContextMenu = Me.contextMenu1
        Me.textKONTAKTOSOBA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KONTAKTOSOBA"))
        Me.textKONTAKTOSOBA.Location = New System.Drawing.Point(240, 394)
        Me.textKONTAKTOSOBA.MaxLength = 50
        Me.textKONTAKTOSOBA.Name = "textKONTAKTOSOBA"
        Me.textKONTAKTOSOBA.Size = New System.Drawing.Size(412, 21)
        Me.textKONTAKTOSOBA.TabIndex = 15
        Me.textKONTAKTOSOBA.Tag = "KONTAKTOSOBA"
        '
        'label1KONTAKTTELEFON, textKONTAKTTELEFON
        '
        Me.label1KONTAKTTELEFON.Location = New System.Drawing.Point(3, 420)
        Me.label1KONTAKTTELEFON.Name = "label1KONTAKTTELEFON"
        Me.label1KONTAKTTELEFON.Size = New System.Drawing.Size(230, 20)
        Me.label1KONTAKTTELEFON.Text = "Kontakt telefon:"
        Me.textKONTAKTTELEFON.ContextMenu = Me.contextMenu1
        Me.textKONTAKTTELEFON.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KONTAKTTELEFON"))
        Me.textKONTAKTTELEFON.Location = New System.Drawing.Point(240, 420)
        Me.textKONTAKTTELEFON.MaxLength = 30
        Me.textKONTAKTTELEFON.Name = "textKONTAKTTELEFON"
        Me.textKONTAKTTELEFON.Size = New System.Drawing.Size(252, 21)
        Me.textKONTAKTTELEFON.TabIndex = 16
        Me.textKONTAKTTELEFON.Tag = "KONTAKTTELEFON"
        '
        'label1KONTAKTFAX, textKONTAKTFAX
        '
        Me.label1KONTAKTFAX.Location = New System.Drawing.Point(3, 446)
        Me.label1KONTAKTFAX.Name = "label1KONTAKTFAX"
        Me.label1KONTAKTFAX.Size = New System.Drawing.Size(230, 20)
        Me.label1KONTAKTFAX.Text = "Kontakt fax:"
        Me.textKONTAKTFAX.ContextMenu = Me.contextMenu1
        Me.textKONTAKTFAX.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.KONTAKTFAX"))
        Me.textKONTAKTFAX.Location = New System.Drawing.Point(240, 446)
        Me.textKONTAKTFAX.MaxLength = 30
        Me.textKONTAKTFAX.Name = "textKONTAKTFAX"
        Me.textKONTAKTFAX.Size = New System.Drawing.Size(252, 21)
        Me.textKONTAKTFAX.TabIndex = 17
        Me.textKONTAKTFAX.Tag = "KONTAKTFAX"
        '
        'label1EMAIL, textEMAIL
        '
        Me.label1EMAIL.Location = New System.Drawing.Point(3, 472)
        Me.label1EMAIL.Name = "label1EMAIL"
        Me.label1EMAIL.Size = New System.Drawing.Size(230, 20)
        Me.label1EMAIL.Text = "E-mail:"
        Me.textEMAIL.ContextMenu = Me.contextMenu1
        Me.textEMAIL.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.EMAIL"))
        Me.textEMAIL.Location = New System.Drawing.Point(240, 472)
        Me.textEMAIL.MaxLength = 100
        Me.textEMAIL.Name = "textEMAIL"
        Me.textEMAIL.Size = New System.Drawing.Size(420, 21)
        Me.textEMAIL.TabIndex = 18
        Me.textEMAIL.Tag = "EMAIL"
        '
        'label1NADLEZNAPU, textNADLEZNAPU
        '
        Me.label1NADLEZNAPU.Location = New System.Drawing.Point(3, 498)
        Me.label1NADLEZNAPU.Name = "label1NADLEZNAPU"
        Me.label1NADLEZNAPU.Size = New System.Drawing.Size(230, 20)
        Me.label1NADLEZNAPU.Text = "Nadležna ispostava porezne uprave:"
        Me.textNADLEZNAPU.ContextMenu = Me.contextMenu1
        Me.textNADLEZNAPU.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.NADLEZNAPU"))
        Me.textNADLEZNAPU.Location = New System.Drawing.Point(240, 498)
        Me.textNADLEZNAPU.MaxLength = 50
        Me.textNADLEZNAPU.Name = "textNADLEZNAPU"
        Me.textNADLEZNAPU.Size = New System.Drawing.Size(412, 21)
        Me.textNADLEZNAPU.TabIndex = 19
        Me.textNADLEZNAPU.Tag = "NADLEZNAPU"
        '
        'label1STAZUKOEFICIJENTU, checkSTAZUKOEFICIJENTU
        '
        Me.label1STAZUKOEFICIJENTU.Location = New System.Drawing.Point(3, 524)
        Me.label1STAZUKOEFICIJENTU.Name = "label1STAZUKOEFICIJENTU"
        Me.label1STAZUKOEFICIJENTU.Size = New System.Drawing.Size(230, 20)
        Me.label1STAZUKOEFICIJENTU.Text = "Staž sadržan u koeficijentu:"
        Me.checkSTAZUKOEFICIJENTU.ContextMenu = Me.contextMenu1
        Me.checkSTAZUKOEFICIJENTU.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsKORISNIKDataSet1, "KORISNIK.STAZUKOEFICIJENTU"))
        Me.checkSTAZUKOEFICIJENTU.Location = New System.Drawing.Point(240, 524)
        Me.checkSTAZUKOEFICIJENTU.Name = "checkSTAZUKOEFICIJENTU"
        Me.checkSTAZUKOEFICIJENTU.Size = New System.Drawing.Size(20, 21)
        Me.checkSTAZUKOEFICIJENTU.TabIndex = 20
        Me.checkSTAZUKOEFICIJENTU.Tag = "STAZUKOEFICIJENTU"
        '
        'label1RKP, textRKP
        '
        Me.label1RKP.Location = New System.Drawing.Point(3, 550)
        Me.label1RKP.Name = "label1RKP"
        Me.label1RKP.Size = New System.Drawing.Size(230, 20)
        Me.label1RKP.Text = "RKP:"
        Me.textRKP.ContextMenu = Me.contextMenu1
        Me.textRKP.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsKORISNIKDataSet1, "KORISNIK.RKP"))
        Me.textRKP.Location = New System.Drawing.Point(240, 550)
        Me.textRKP.MaskInput = "{LOC}-nnnnn"
        Me.textRKP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textRKP.Nullable = True
        Me.textRKP.Name = "textRKP"
        Me.textRKP.Size = New System.Drawing.Size(100, 21)
        Me.textRKP.TabIndex = 21
        Me.textRKP.Tag = "RKP"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK1NAZIV)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK1NAZIV)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK1ADRESA)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK1ADRESA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK1MJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK1MJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK1VBDI)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK1VBDI)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK1ZIRO)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK1ZIRO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK2NAZIV)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK2NAZIV)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK2ADRESA)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK2ADRESA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK2MJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK2MJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK2VBDI)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK2VBDI)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KORISNIK2ZIRO)
        Me.Form_Fill_Panel.Controls.Add(Me.textKORISNIK2ZIRO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MBKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.textMBKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MBKORISNIKJEDINICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMBKORISNIKJEDINICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1JMBGKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.textJMBGKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OIBKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.textOIBKORISNIK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KONTAKTOSOBA)
        Me.Form_Fill_Panel.Controls.Add(Me.textKONTAKTOSOBA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KONTAKTTELEFON)
        Me.Form_Fill_Panel.Controls.Add(Me.textKONTAKTTELEFON)
        Me.Form_Fill_Panel.Controls.Add(Me.label1KONTAKTFAX)
        Me.Form_Fill_Panel.Controls.Add(Me.textKONTAKTFAX)
        Me.Form_Fill_Panel.Controls.Add(Me.label1EMAIL)
        Me.Form_Fill_Panel.Controls.Add(Me.textEMAIL)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NADLEZNAPU)
        Me.Form_Fill_Panel.Controls.Add(Me.textNADLEZNAPU)
        Me.Form_Fill_Panel.Controls.Add(Me.label1STAZUKOEFICIJENTU)
        Me.Form_Fill_Panel.Controls.Add(Me.checkSTAZUKOEFICIJENTU)
        Me.Form_Fill_Panel.Controls.Add(Me.label1RKP)
        Me.Form_Fill_Panel.Controls.Add(Me.textRKP)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 584)
        Me.Form_Fill_Panel.TabIndex = 0
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        '
        'errorProvider1
        '
        Me.errorProvider1.ContainerControl = Me
        Me.errorProvider1.DataMember = "KORISNIK"
        Me.errorProvider1.DataSource = Me.dsKORISNIKDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'KORISNIKFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "KORISNIKFormUserControl"
        Me.Size = New System.Drawing.Size(700, 584)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
