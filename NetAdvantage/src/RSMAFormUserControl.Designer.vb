Partial Class RSMAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDENTIFIKATOROBRASCA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDENTIFIKATOROBRASCA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOBRACUNARSM As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOBRACUNARSM As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDRSVRSTEOBRACUNA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRSVRSTEOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents textNAZIVRSVRSTEOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDRSVRSTEOBVEZNIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRSVRSTEOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents textNAZIVRSVRSTEOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MBOBVEZNIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMBOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MBGOBVEZNIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMBGOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVOBVEZNIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ADRESA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textADRESA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MJESECOBRACUNARSM As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMJESECOBRACUNARSM As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1GODINAOBRACUNARSM As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textGODINAOBRACUNARSM As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1BROJOSIGURANIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJOSIGURANIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MJESECISPLATERSM As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMJESECISPLATERSM As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1GODINAISPLATERSM As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textGODINAISPLATERSM As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IZNOSOBRACUNANEPLACE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOSOBRACUNANEPLACE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1IZNOSOSNOVICEZADOPRINOSE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOSOSNOVICEZADOPRINOSE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MIO1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMIO1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MIO2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMIO2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1IZNOSISPLACENEPLACE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOSISPLACENEPLACE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents grdLevelRSMA1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private dsRSMADataSet1 As ZalbeNex.RSMADataSet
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
        Me.dsRSMADataSet1 = New ZalbeNex.RSMADataSet
        Me.label1IDENTIFIKATOROBRASCA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDENTIFIKATOROBRASCA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOBRACUNARSM = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOBRACUNARSM = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDRSVRSTEOBRACUNA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRSVRSTEOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.textNAZIVRSVRSTEOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDRSVRSTEOBVEZNIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRSVRSTEOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.textNAZIVRSVRSTEOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MBOBVEZNIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textMBOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MBGOBVEZNIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textMBGOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVOBVEZNIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ADRESA = New Infragistics.Win.Misc.UltraLabel
        Me.textADRESA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MJESECOBRACUNARSM = New Infragistics.Win.Misc.UltraLabel
        Me.textMJESECOBRACUNARSM = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1GODINAOBRACUNARSM = New Infragistics.Win.Misc.UltraLabel
        Me.textGODINAOBRACUNARSM = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1BROJOSIGURANIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJOSIGURANIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MJESECISPLATERSM = New Infragistics.Win.Misc.UltraLabel
        Me.textMJESECISPLATERSM = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1GODINAISPLATERSM = New Infragistics.Win.Misc.UltraLabel
        Me.textGODINAISPLATERSM = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IZNOSOBRACUNANEPLACE = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOSOBRACUNANEPLACE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IZNOSOSNOVICEZADOPRINOSE = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOSOSNOVICEZADOPRINOSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MIO1 = New Infragistics.Win.Misc.UltraLabel
        Me.textMIO1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MIO2 = New Infragistics.Win.Misc.UltraLabel
        Me.textMIO2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IZNOSISPLACENEPLACE = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOSISPLACENEPLACE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.grdLevelRSMA1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()
        CType(Me.grdLevelRSMA1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1IDENTIFIKATOROBRASCA, textIDENTIFIKATOROBRASCA
        '
        Me.label1IDENTIFIKATOROBRASCA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDENTIFIKATOROBRASCA.Name = "label1IDENTIFIKATOROBRASCA"
        Me.label1IDENTIFIKATOROBRASCA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDENTIFIKATOROBRASCA.Text = "Identifikator obrasca:"
        Me.textIDENTIFIKATOROBRASCA.ContextMenu = Me.contextMenu1
        Me.textIDENTIFIKATOROBRASCA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.IDENTIFIKATOROBRASCA"))
        Me.textIDENTIFIKATOROBRASCA.Location = New System.Drawing.Point(240, 4)
        Me.textIDENTIFIKATOROBRASCA.MaxLength = 4
        Me.textIDENTIFIKATOROBRASCA.Name = "textIDENTIFIKATOROBRASCA"
        Me.textIDENTIFIKATOROBRASCA.Size = New System.Drawing.Size(44, 21)
        Me.textIDENTIFIKATOROBRASCA.TabIndex = 0
        Me.textIDENTIFIKATOROBRASCA.Tag = "IDENTIFIKATOROBRASCA"
        '
        'label1SIFRAOBRACUNARSM, textSIFRAOBRACUNARSM
        '
        Me.label1SIFRAOBRACUNARSM.Location = New System.Drawing.Point(3, 30)
        Me.label1SIFRAOBRACUNARSM.Name = "label1SIFRAOBRACUNARSM"
        Me.label1SIFRAOBRACUNARSM.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOBRACUNARSM.Text = "Šifra obračuna:"
        Me.textSIFRAOBRACUNARSM.ContextMenu = Me.contextMenu1
        Me.textSIFRAOBRACUNARSM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.SIFRAOBRACUNARSM"))
        Me.textSIFRAOBRACUNARSM.Location = New System.Drawing.Point(240, 30)
        Me.textSIFRAOBRACUNARSM.MaxLength = 11
        Me.textSIFRAOBRACUNARSM.Name = "textSIFRAOBRACUNARSM"
        Me.textSIFRAOBRACUNARSM.Size = New System.Drawing.Size(100, 21)
        Me.textSIFRAOBRACUNARSM.TabIndex = 1
        Me.textSIFRAOBRACUNARSM.Tag = "SIFRAOBRACUNARSM"
        '
        'label1IDRSVRSTEOBRACUNA, textIDRSVRSTEOBRACUNA
        '
        Me.label1IDRSVRSTEOBRACUNA.Location = New System.Drawing.Point(3, 56)
        Me.label1IDRSVRSTEOBRACUNA.Name = "label1IDRSVRSTEOBRACUNA"
        Me.label1IDRSVRSTEOBRACUNA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDRSVRSTEOBRACUNA.Text = "Vrsta obračuna:"
        Me.textIDRSVRSTEOBRACUNA.ContextMenu = Me.contextMenu1
        Me.textIDRSVRSTEOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.IDRSVRSTEOBRACUNA"))
        Me.textIDRSVRSTEOBRACUNA.Location = New System.Drawing.Point(240, 56)
        Me.textIDRSVRSTEOBRACUNA.MaxLength = 2
        Me.textIDRSVRSTEOBRACUNA.Name = "textIDRSVRSTEOBRACUNA"
        Me.textIDRSVRSTEOBRACUNA.Size = New System.Drawing.Size(90, 21)
        Me.textIDRSVRSTEOBRACUNA.TabIndex = 2
        Me.textIDRSVRSTEOBRACUNA.Tag = "IDRSVRSTEOBRACUNA"
        Me.textIDRSVRSTEOBRACUNA.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectRSVRSTEOBRACUNAIDRSVRSTEOBRACUNA"))
        '
        'textNAZIVRSVRSTEOBRACUNA
        '
        Me.textNAZIVRSVRSTEOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRSMADataSet1, "RSMA.NAZIVRSVRSTEOBRACUNA"))
        Me.textNAZIVRSVRSTEOBRACUNA.Location = New System.Drawing.Point(336, 56)
        Me.textNAZIVRSVRSTEOBRACUNA.Name = "textNAZIVRSVRSTEOBRACUNA"
        Me.textNAZIVRSVRSTEOBRACUNA.ReadOnly = True
        Me.textNAZIVRSVRSTEOBRACUNA.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVRSVRSTEOBRACUNA.TabStop = False
        '
        'label1IDRSVRSTEOBVEZNIKA, textIDRSVRSTEOBVEZNIKA
        '
        Me.label1IDRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(3, 82)
        Me.label1IDRSVRSTEOBVEZNIKA.Name = "label1IDRSVRSTEOBVEZNIKA"
        Me.label1IDRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDRSVRSTEOBVEZNIKA.Text = "Vrsta obveznika:"
        Me.textIDRSVRSTEOBVEZNIKA.ContextMenu = Me.contextMenu1
        Me.textIDRSVRSTEOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.IDRSVRSTEOBVEZNIKA"))
        Me.textIDRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(240, 82)
        Me.textIDRSVRSTEOBVEZNIKA.MaxLength = 2
        Me.textIDRSVRSTEOBVEZNIKA.Name = "textIDRSVRSTEOBVEZNIKA"
        Me.textIDRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(90, 21)
        Me.textIDRSVRSTEOBVEZNIKA.TabIndex = 3
        Me.textIDRSVRSTEOBVEZNIKA.Tag = "IDRSVRSTEOBVEZNIKA"
        Me.textIDRSVRSTEOBVEZNIKA.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectRSVRSTEOBVEZNIKAIDRSVRSTEOBVEZNIKA"))
        '
        'textNAZIVRSVRSTEOBVEZNIKA
        '
        Me.textNAZIVRSVRSTEOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRSMADataSet1, "RSMA.NAZIVRSVRSTEOBVEZNIKA"))
        Me.textNAZIVRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(336, 82)
        Me.textNAZIVRSVRSTEOBVEZNIKA.Name = "textNAZIVRSVRSTEOBVEZNIKA"
        Me.textNAZIVRSVRSTEOBVEZNIKA.ReadOnly = True
        Me.textNAZIVRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVRSVRSTEOBVEZNIKA.TabStop = False
        '
        'label1MBOBVEZNIKA, textMBOBVEZNIKA
        '
        Me.label1MBOBVEZNIKA.Location = New System.Drawing.Point(3, 108)
        Me.label1MBOBVEZNIKA.Name = "label1MBOBVEZNIKA"
        Me.label1MBOBVEZNIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1MBOBVEZNIKA.Text = "Matični broj obveznika:"
        Me.textMBOBVEZNIKA.ContextMenu = Me.contextMenu1
        Me.textMBOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.MBOBVEZNIKA"))
        Me.textMBOBVEZNIKA.Location = New System.Drawing.Point(240, 108)
        Me.textMBOBVEZNIKA.MaxLength = 11
        Me.textMBOBVEZNIKA.Name = "textMBOBVEZNIKA"
        Me.textMBOBVEZNIKA.Size = New System.Drawing.Size(100, 21)
        Me.textMBOBVEZNIKA.TabIndex = 4
        Me.textMBOBVEZNIKA.Tag = "MBOBVEZNIKA"
        '
        'label1MBGOBVEZNIKA, textMBGOBVEZNIKA
        '
        Me.label1MBGOBVEZNIKA.Location = New System.Drawing.Point(3, 134)
        Me.label1MBGOBVEZNIKA.Name = "label1MBGOBVEZNIKA"
        Me.label1MBGOBVEZNIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1MBGOBVEZNIKA.Text = "MBG obveznika:"
        Me.textMBGOBVEZNIKA.ContextMenu = Me.contextMenu1
        Me.textMBGOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.MBGOBVEZNIKA"))
        Me.textMBGOBVEZNIKA.Location = New System.Drawing.Point(240, 134)
        Me.textMBGOBVEZNIKA.MaxLength = 13
        Me.textMBGOBVEZNIKA.Name = "textMBGOBVEZNIKA"
        Me.textMBGOBVEZNIKA.Size = New System.Drawing.Size(116, 21)
        Me.textMBGOBVEZNIKA.TabIndex = 5
        Me.textMBGOBVEZNIKA.Tag = "MBGOBVEZNIKA"
        '
        'label1NAZIVOBVEZNIKA, textNAZIVOBVEZNIKA
        '
        Me.label1NAZIVOBVEZNIKA.Location = New System.Drawing.Point(3, 160)
        Me.label1NAZIVOBVEZNIKA.Name = "label1NAZIVOBVEZNIKA"
        Me.label1NAZIVOBVEZNIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVOBVEZNIKA.Text = "Naziv obveznika:"
        Me.textNAZIVOBVEZNIKA.ContextMenu = Me.contextMenu1
        Me.textNAZIVOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.NAZIVOBVEZNIKA"))
        Me.textNAZIVOBVEZNIKA.Location = New System.Drawing.Point(240, 160)
        Me.textNAZIVOBVEZNIKA.MaxLength = 50
        Me.textNAZIVOBVEZNIKA.Name = "textNAZIVOBVEZNIKA"
        Me.textNAZIVOBVEZNIKA.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVOBVEZNIKA.TabIndex = 6
        Me.textNAZIVOBVEZNIKA.Tag = "NAZIVOBVEZNIKA"
        '
        'label1ADRESA, textADRESA
        '
        Me.label1ADRESA.Location = New System.Drawing.Point(3, 186)
        Me.label1ADRESA.Name = "label1ADRESA"
        Me.label1ADRESA.Size = New System.Drawing.Size(230, 20)
        Me.label1ADRESA.Text = "Adresa obveznika:"
        Me.textADRESA.ContextMenu = Me.contextMenu1
        Me.textADRESA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.ADRESA"))
        Me.textADRESA.Location = New System.Drawing.Point(240, 186)
        Me.textADRESA.MaxLength = 64
        Me.textADRESA.Name = "textADRESA"
        Me.textADRESA.Size = New System.Drawing.Size(420, 21)
        Me.textADRESA.TabIndex = 7
        Me.textADRESA.Tag = "ADRESA"
        '
        'label1MJESECOBRACUNARSM, textMJESECOBRACUNARSM
        '
        Me.label1MJESECOBRACUNARSM.Location = New System.Drawing.Point(3, 212)
        Me.label1MJESECOBRACUNARSM.Name = "label1MJESECOBRACUNARSM"
        Me.label1MJESECOBRACUNARSM.Size = New System.Drawing.Size(230, 20)
        Me.label1MJESECOBRACUNARSM.Text = "Mjesec obračuna:"
        Me.textMJESECOBRACUNARSM.ContextMenu = Me.contextMenu1
        Me.textMJESECOBRACUNARSM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.MJESECOBRACUNARSM"))
        Me.textMJESECOBRACUNARSM.Location = New System.Drawing.Point(240, 212)
        Me.textMJESECOBRACUNARSM.MaxLength = 2
        Me.textMJESECOBRACUNARSM.Name = "textMJESECOBRACUNARSM"
        Me.textMJESECOBRACUNARSM.Size = New System.Drawing.Size(40, 21)
        Me.textMJESECOBRACUNARSM.TabIndex = 8
        Me.textMJESECOBRACUNARSM.Tag = "MJESECOBRACUNARSM"
        '
        'label1GODINAOBRACUNARSM, textGODINAOBRACUNARSM
        '
        Me.label1GODINAOBRACUNARSM.Location = New System.Drawing.Point(3, 238)
        Me.label1GODINAOBRACUNARSM.Name = "label1GODINAOBRACUNARSM"
        Me.label1GODINAOBRACUNARSM.Size = New System.Drawing.Size(230, 20)
        Me.label1GODINAOBRACUNARSM.Text = "Godina obračuna:"
        Me.textGODINAOBRACUNARSM.ContextMenu = Me.contextMenu1
        Me.textGODINAOBRACUNARSM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.GODINAOBRACUNARSM"))
        Me.textGODINAOBRACUNARSM.Location = New System.Drawing.Point(240, 238)
        Me.textGODINAOBRACUNARSM.MaxLength = 4
        Me.textGODINAOBRACUNARSM.Name = "textGODINAOBRACUNARSM"
        Me.textGODINAOBRACUNARSM.Size = New System.Drawing.Size(44, 21)
        Me.textGODINAOBRACUNARSM.TabIndex = 9
        Me.textGODINAOBRACUNARSM.Tag = "GODINAOBRACUNARSM"
        '
        'label1BROJOSIGURANIKA, textBROJOSIGURANIKA
        '
        Me.label1BROJOSIGURANIKA.Location = New System.Drawing.Point(3, 264)
        Me.label1BROJOSIGURANIKA.Name = "label1BROJOSIGURANIKA"
        Me.label1BROJOSIGURANIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1BROJOSIGURANIKA.Text = "Broj osiguranika:"
        Me.textBROJOSIGURANIKA.ContextMenu = Me.contextMenu1
        Me.textBROJOSIGURANIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.BROJOSIGURANIKA"))
        Me.textBROJOSIGURANIKA.Location = New System.Drawing.Point(240, 264)
        Me.textBROJOSIGURANIKA.MaxLength = 5
        Me.textBROJOSIGURANIKA.Name = "textBROJOSIGURANIKA"
        Me.textBROJOSIGURANIKA.Size = New System.Drawing.Size(52, 21)
        Me.textBROJOSIGURANIKA.TabIndex = 10
        Me.textBROJOSIGURANIKA.Tag = "BROJOSIGURANIKA"
        '
        'label1MJESECISPLATERSM, textMJESECISPLATERSM
        '
        Me.label1MJESECISPLATERSM.Location = New System.Drawing.Point(3, 290)
        Me.label1MJESECISPLATERSM.Name = "label1MJESECISPLATERSM"
        Me.label1MJESECISPLATERSM.Size = New System.Drawing.Size(230, 20)
        Me.label1MJESECISPLATERSM.Text = "Mjesec isplate:"
        Me.textMJESECISPLATERSM.ContextMenu = Me.contextMenu1
        Me.textMJESECISPLATERSM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.MJESECISPLATERSM"))
        Me.textMJESECISPLATERSM.Location = New System.Drawing.Point(240, 290)
        Me.textMJESECISPLATERSM.MaxLength = 2
        Me.textMJESECISPLATERSM.Name = "textMJESECISPLATERSM"
        Me.textMJESECISPLATERSM.Size = New System.Drawing.Size(40, 21)
        Me.textMJESECISPLATERSM.TabIndex = 11
        Me.textMJESECISPLATERSM.Tag = "MJESECISPLATERSM"
        '
        'label1GODINAISPLATERSM, textGODINAISPLATERSM
        '
        Me.label1GODINAISPLATERSM.Location = New System.Drawing.Point(3, 316)
        Me.label1GODINAISPLATERSM.Name = "label1GODINAISPLATERSM"
        Me.label1GODINAISPLATERSM.Size = New System.Drawing.Size(230, 20)
        Me.label1GODINAISPLATERSM.Text = "Godina isplate:"
        Me.textGODINAISPLATERSM.ContextMenu = Me.contextMenu1
        Me.textGODINAISPLATERSM.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.GODINAISPLATERSM"))
        Me.textGODINAISPLATERSM.Location = New System.Drawing.Point(240, 316)
        Me.textGODINAISPLATERSM.MaxLength = 4
        Me.textGODINAISPLATERSM.Name = "textGODINAISPLATERSM"
        Me.textGODINAISPLATERSM.Size = New System.Drawing.Size(44, 21)
        Me.textGODINAISPLATERSM.TabIndex = 12
        Me.textGODINAISPLATERSM.Tag = "GODINAISPLATERSM"
        '
        'label1IZNOSOBRACUNANEPLACE, textIZNOSOBRACUNANEPLACE
        '
        Me.label1IZNOSOBRACUNANEPLACE.Location = New System.Drawing.Point(3, 342)
        Me.label1IZNOSOBRACUNANEPLACE.Name = "label1IZNOSOBRACUNANEPLACE"
        Me.label1IZNOSOBRACUNANEPLACE.Size = New System.Drawing.Size(230, 20)
        Me.label1IZNOSOBRACUNANEPLACE.Text = "Iznos obračunane plaće:"
        Me.textIZNOSOBRACUNANEPLACE.ContextMenu = Me.contextMenu1
        Me.textIZNOSOBRACUNANEPLACE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.IZNOSOBRACUNANEPLACE"))
        Me.textIZNOSOBRACUNANEPLACE.Location = New System.Drawing.Point(240, 342)
        Me.textIZNOSOBRACUNANEPLACE.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textIZNOSOBRACUNANEPLACE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textIZNOSOBRACUNANEPLACE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOSOBRACUNANEPLACE.Nullable = True
        Me.textIZNOSOBRACUNANEPLACE.Name = "textIZNOSOBRACUNANEPLACE"
        Me.textIZNOSOBRACUNANEPLACE.Size = New System.Drawing.Size(100, 21)
        Me.textIZNOSOBRACUNANEPLACE.TabIndex = 13
        Me.textIZNOSOBRACUNANEPLACE.Tag = "IZNOSOBRACUNANEPLACE"
        '
        'label1IZNOSOSNOVICEZADOPRINOSE, textIZNOSOSNOVICEZADOPRINOSE
        '
        Me.label1IZNOSOSNOVICEZADOPRINOSE.Location = New System.Drawing.Point(3, 368)
        Me.label1IZNOSOSNOVICEZADOPRINOSE.Name = "label1IZNOSOSNOVICEZADOPRINOSE"
        Me.label1IZNOSOSNOVICEZADOPRINOSE.Size = New System.Drawing.Size(230, 20)
        Me.label1IZNOSOSNOVICEZADOPRINOSE.Text = "Osnovica za doprinose:"
        Me.textIZNOSOSNOVICEZADOPRINOSE.ContextMenu = Me.contextMenu1
        Me.textIZNOSOSNOVICEZADOPRINOSE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.IZNOSOSNOVICEZADOPRINOSE"))
        Me.textIZNOSOSNOVICEZADOPRINOSE.Location = New System.Drawing.Point(240, 368)
        Me.textIZNOSOSNOVICEZADOPRINOSE.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textIZNOSOSNOVICEZADOPRINOSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textIZNOSOSNOVICEZADOPRINOSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOSOSNOVICEZADOPRINOSE.Nullable = True
        Me.textIZNOSOSNOVICEZADOPRINOSE.Name = "textIZNOSOSNOVICEZADOPRINOSE"
        Me.textIZNOSOSNOVICEZADOPRINOSE.Size = New System.Drawing.Size(100, 21)
        Me.textIZNOSOSNOVICEZADOPRINOSE.TabIndex = 14
        Me.textIZNOSOSNOVICEZADOPRINOSE.Tag = "IZNOSOSNOVICEZADOPRINOSE"
        '
        'label1MIO1, textMIO1
        '
        Me.label1MIO1.Location = New System.Drawing.Point(3, 394)
        Me.label1MIO1.Name = "label1MIO1"
        Me.label1MIO1.Size = New System.Drawing.Size(230, 20)
        Me.label1MIO1.Text = "MIO I. stup:"
        Me.textMIO1.ContextMenu = Me.contextMenu1
        Me.textMIO1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.MIO1"))
        Me.textMIO1.Location = New System.Drawing.Point(240, 394)
        Me.textMIO1.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textMIO1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textMIO1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textMIO1.Nullable = True
        Me.textMIO1.Name = "textMIO1"
        Me.textMIO1.Size = New System.Drawing.Size(100, 21)
        Me.textMIO1.TabIndex = 15
        Me.textMIO1.Tag = "MIO1"
        '
        'label1MIO2, textMIO2
        '
        Me.label1MIO2.Location = New System.Drawing.Point(3, 420)
        Me.label1MIO2.Name = "label1MIO2"
        Me.label1MIO2.Size = New System.Drawing.Size(230, 20)
        Me.label1MIO2.Text = "MIO II. stup:"
        Me.textMIO2.ContextMenu = Me.contextMenu1
        Me.textMIO2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.MIO2"))
        Me.textMIO2.Location = New System.Drawing.Point(240, 420)
        Me.textMIO2.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textMIO2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textMIO2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textMIO2.Nullable = True
        Me.textMIO2.Name = "textMIO2"
        Me.textMIO2.Size = New System.Drawing.Size(100, 21)
        Me.textMIO2.TabIndex = 16
        Me.textMIO2.Tag = "MIO2"
        '
        'label1IZNOSISPLACENEPLACE, textIZNOSISPLACENEPLACE
        '
        Me.label1IZNOSISPLACENEPLACE.Location = New System.Drawing.Point(3, 446)
        Me.label1IZNOSISPLACENEPLACE.Name = "label1IZNOSISPLACENEPLACE"
        Me.label1IZNOSISPLACENEPLACE.Size = New System.Drawing.Size(230, 20)
        Me.label1IZNOSISPLACENEPLACE.Text = "Iznos isplaćene plaće:"
        Me.textIZNOSISPLACENEPLACE.ContextMenu = Me.contextMenu1
        Me.textIZNOSISPLACENEPLACE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSMADataSet1, "RSMA.IZNOSISPLACENEPLACE"))
        Me.textIZNOSISPLACENEPLACE.Location = New System.Drawing.Point(240, 446)
        Me.textIZNOSISPLACENEPLACE.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textIZNOSISPLACENEPLACE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textIZNOSISPLACENEPLACE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOSISPLACENEPLACE.Nullable = True
        Me.textIZNOSISPLACENEPLACE.Name = "textIZNOSISPLACENEPLACE"
        Me.textIZNOSISPLACENEPLACE.Size = New System.Drawing.Size(100, 21)
        Me.textIZNOSISPLACENEPLACE.TabIndex = 17
        Me.textIZNOSISPLACENEPLACE.Tag = "IZNOSISPLACENEPLACE"
        '
        'grdLevelRSMA1
        '
        Me.grdLevelRSMA1.DataMember = "RSMA1"
        Me.grdLevelRSMA1.DataSource = Me.dsRSMADataSet1
        Me.grdLevelRSMA1.Location = New System.Drawing.Point(3, 472)
        Me.grdLevelRSMA1.Name = "grdLevelRSMA1"
        Me.grdLevelRSMA1.Size = New System.Drawing.Size(760, 230)
        Me.grdLevelRSMA1.TabIndex = 18
        Me.grdLevelRSMA1.Tag = "RSMA1"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDENTIFIKATOROBRASCA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDENTIFIKATOROBRASCA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOBRACUNARSM)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOBRACUNARSM)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDRSVRSTEOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDRSVRSTEOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVRSVRSTEOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDRSVRSTEOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDRSVRSTEOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVRSVRSTEOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MBOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMBOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MBGOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMBGOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ADRESA)
        Me.Form_Fill_Panel.Controls.Add(Me.textADRESA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MJESECOBRACUNARSM)
        Me.Form_Fill_Panel.Controls.Add(Me.textMJESECOBRACUNARSM)
        Me.Form_Fill_Panel.Controls.Add(Me.label1GODINAOBRACUNARSM)
        Me.Form_Fill_Panel.Controls.Add(Me.textGODINAOBRACUNARSM)
        Me.Form_Fill_Panel.Controls.Add(Me.label1BROJOSIGURANIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textBROJOSIGURANIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MJESECISPLATERSM)
        Me.Form_Fill_Panel.Controls.Add(Me.textMJESECISPLATERSM)
        Me.Form_Fill_Panel.Controls.Add(Me.label1GODINAISPLATERSM)
        Me.Form_Fill_Panel.Controls.Add(Me.textGODINAISPLATERSM)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IZNOSOBRACUNANEPLACE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIZNOSOBRACUNANEPLACE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IZNOSOSNOVICEZADOPRINOSE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIZNOSOSNOVICEZADOPRINOSE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MIO1)
        Me.Form_Fill_Panel.Controls.Add(Me.textMIO1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MIO2)
        Me.Form_Fill_Panel.Controls.Add(Me.textMIO2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IZNOSISPLACENEPLACE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIZNOSISPLACENEPLACE)
        Me.Form_Fill_Panel.Controls.Add(Me.grdLevelRSMA1)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(760, 716)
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
        Me.errorProvider1.DataMember = "RSMA"
        Me.errorProvider1.DataSource = Me.dsRSMADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'RSMAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "RSMAFormUserControl"
        Me.Size = New System.Drawing.Size(760, 716)
        CType(Me.grdLevelRSMA1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
