Partial Class VIRMANIFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1SIFRAOBRACUNAVIRMAN As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOBRACUNAVIRMAN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PLA1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPLA1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PLA2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPLA2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PLA3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPLA3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1BROJRACUNAPLA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJRACUNAPLA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MODELZADUZENJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMODELZADUZENJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POZIVZADUZENJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOZIVZADUZENJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRI1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRI1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRI2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRI2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRI3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRI3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1BROJRACUNAPRI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJRACUNAPRI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MODELODOBRENJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMODELODOBRENJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POZIVODOBRENJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOZIVODOBRENJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJAVIRMAN As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJAVIRMAN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJAVIRMAN As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJAVIRMAN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1DATUMVALUTE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerDATUMVALUTE As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1DATUMPODNOSENJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerDATUMPODNOSENJA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1IZVORDOKUMENTA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZVORDOKUMENTA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OZNACEN As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkOZNACEN As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1IZNOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAMJENA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAMJENA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1HUB3_SIFRANAMJENE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHUB3_SIFRANAMJENE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1HUB3_HITNO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkHUB3_HITNO As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SIFRAVRSTEOSOBNOGPRIMANJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAVRSTEOSOBNOGPRIMANJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsVIRMANIDataSet1 As ZalbeNex.VIRMANIDataSet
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
        Me.dsVIRMANIDataSet1 = New ZalbeNex.VIRMANIDataSet
        Me.label1SIFRAOBRACUNAVIRMAN = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOBRACUNAVIRMAN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PLA1 = New Infragistics.Win.Misc.UltraLabel
        Me.textPLA1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PLA2 = New Infragistics.Win.Misc.UltraLabel
        Me.textPLA2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PLA3 = New Infragistics.Win.Misc.UltraLabel
        Me.textPLA3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1BROJRACUNAPLA = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJRACUNAPLA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MODELZADUZENJA = New Infragistics.Win.Misc.UltraLabel
        Me.textMODELZADUZENJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POZIVZADUZENJA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOZIVZADUZENJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRI1 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRI1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRI2 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRI2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRI3 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRI3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1BROJRACUNAPRI = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJRACUNAPRI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MODELODOBRENJA = New Infragistics.Win.Misc.UltraLabel
        Me.textMODELODOBRENJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POZIVODOBRENJA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOZIVODOBRENJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISAPLACANJAVIRMAN = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJAVIRMAN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJAVIRMAN = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJAVIRMAN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1DATUMVALUTE = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMVALUTE = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1DATUMPODNOSENJA = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerDATUMPODNOSENJA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1IZVORDOKUMENTA = New Infragistics.Win.Misc.UltraLabel
        Me.textIZVORDOKUMENTA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OZNACEN = New Infragistics.Win.Misc.UltraLabel
        Me.checkOZNACEN = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1IZNOS = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAMJENA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAMJENA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1HUB3_SIFRANAMJENE = New Infragistics.Win.Misc.UltraLabel
        Me.textHUB3_SIFRANAMJENE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1HUB3_HITNO = New Infragistics.Win.Misc.UltraLabel
        Me.checkHUB3_HITNO = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SIFRAVRSTEOSOBNOGPRIMANJA = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1SIFRAOBRACUNAVIRMAN, textSIFRAOBRACUNAVIRMAN
        '
        Me.label1SIFRAOBRACUNAVIRMAN.Location = New System.Drawing.Point(3, 4)
        Me.label1SIFRAOBRACUNAVIRMAN.Name = "label1SIFRAOBRACUNAVIRMAN"
        Me.label1SIFRAOBRACUNAVIRMAN.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOBRACUNAVIRMAN.Text = "Šifra obračuna:"
        Me.textSIFRAOBRACUNAVIRMAN.ContextMenu = Me.contextMenu1
        Me.textSIFRAOBRACUNAVIRMAN.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.SIFRAOBRACUNAVIRMAN"))
        Me.textSIFRAOBRACUNAVIRMAN.Location = New System.Drawing.Point(240, 4)
        Me.textSIFRAOBRACUNAVIRMAN.MaxLength = 11
        Me.textSIFRAOBRACUNAVIRMAN.Name = "textSIFRAOBRACUNAVIRMAN"
        Me.textSIFRAOBRACUNAVIRMAN.Size = New System.Drawing.Size(100, 21)
        Me.textSIFRAOBRACUNAVIRMAN.TabIndex = 0
        Me.textSIFRAOBRACUNAVIRMAN.Tag = "SIFRAOBRACUNAVIRMAN"
        '
        'label1PLA1, textPLA1
        '
        Me.label1PLA1.Location = New System.Drawing.Point(3, 30)
        Me.label1PLA1.Name = "label1PLA1"
        Me.label1PLA1.Size = New System.Drawing.Size(230, 20)
        Me.label1PLA1.Text = "Platitelj:"
        Me.textPLA1.ContextMenu = Me.contextMenu1
        Me.textPLA1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.PLA1"))
        Me.textPLA1.Location = New System.Drawing.Point(240, 30)
        Me.textPLA1.MaxLength = 20
        Me.textPLA1.Name = "textPLA1"
        Me.textPLA1.Size = New System.Drawing.Size(172, 21)
        Me.textPLA1.TabIndex = 1
        Me.textPLA1.Tag = "PLA1"
        '
        'label1PLA2, textPLA2
        '
        Me.label1PLA2.Location = New System.Drawing.Point(3, 56)
        Me.label1PLA2.Name = "label1PLA2"
        Me.label1PLA2.Size = New System.Drawing.Size(230, 20)
        Me.label1PLA2.Text = "Platitelj (2):"
        Me.textPLA2.ContextMenu = Me.contextMenu1
        Me.textPLA2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.PLA2"))
        Me.textPLA2.Location = New System.Drawing.Point(240, 56)
        Me.textPLA2.MaxLength = 20
        Me.textPLA2.Name = "textPLA2"
        Me.textPLA2.Size = New System.Drawing.Size(172, 21)
        Me.textPLA2.TabIndex = 2
        Me.textPLA2.Tag = "PLA2"
        '
        'label1PLA3, textPLA3
        '
        Me.label1PLA3.Location = New System.Drawing.Point(3, 82)
        Me.label1PLA3.Name = "label1PLA3"
        Me.label1PLA3.Size = New System.Drawing.Size(230, 20)
        Me.label1PLA3.Text = "Platitelj (3):"
        Me.textPLA3.ContextMenu = Me.contextMenu1
        Me.textPLA3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.PLA3"))
        Me.textPLA3.Location = New System.Drawing.Point(240, 82)
        Me.textPLA3.MaxLength = 20
        Me.textPLA3.Name = "textPLA3"
        Me.textPLA3.Size = New System.Drawing.Size(172, 21)
        Me.textPLA3.TabIndex = 3
        Me.textPLA3.Tag = "PLA3"
        '
        'label1BROJRACUNAPLA, textBROJRACUNAPLA
        '
        Me.label1BROJRACUNAPLA.Location = New System.Drawing.Point(3, 108)
        Me.label1BROJRACUNAPLA.Name = "label1BROJRACUNAPLA"
        Me.label1BROJRACUNAPLA.Size = New System.Drawing.Size(230, 20)
        Me.label1BROJRACUNAPLA.Text = "Račun platitelja:"
        Me.textBROJRACUNAPLA.ContextMenu = Me.contextMenu1
        Me.textBROJRACUNAPLA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.BROJRACUNAPLA"))
        Me.textBROJRACUNAPLA.Location = New System.Drawing.Point(240, 108)
        Me.textBROJRACUNAPLA.MaxLength = 18
        Me.textBROJRACUNAPLA.Name = "textBROJRACUNAPLA"
        Me.textBROJRACUNAPLA.Size = New System.Drawing.Size(156, 21)
        Me.textBROJRACUNAPLA.TabIndex = 4
        Me.textBROJRACUNAPLA.Tag = "BROJRACUNAPLA"
        '
        'label1MODELZADUZENJA, textMODELZADUZENJA
        '
        Me.label1MODELZADUZENJA.Location = New System.Drawing.Point(3, 134)
        Me.label1MODELZADUZENJA.Name = "label1MODELZADUZENJA"
        Me.label1MODELZADUZENJA.Size = New System.Drawing.Size(230, 20)
        Me.label1MODELZADUZENJA.Text = "Model zaduženja:"
        Me.textMODELZADUZENJA.ContextMenu = Me.contextMenu1
        Me.textMODELZADUZENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.MODELZADUZENJA"))
        Me.textMODELZADUZENJA.Location = New System.Drawing.Point(240, 134)
        Me.textMODELZADUZENJA.MaxLength = 2
        Me.textMODELZADUZENJA.Name = "textMODELZADUZENJA"
        Me.textMODELZADUZENJA.Size = New System.Drawing.Size(40, 21)
        Me.textMODELZADUZENJA.TabIndex = 5
        Me.textMODELZADUZENJA.Tag = "MODELZADUZENJA"
        '
        'label1POZIVZADUZENJA, textPOZIVZADUZENJA
        '
        Me.label1POZIVZADUZENJA.Location = New System.Drawing.Point(3, 160)
        Me.label1POZIVZADUZENJA.Name = "label1POZIVZADUZENJA"
        Me.label1POZIVZADUZENJA.Size = New System.Drawing.Size(230, 20)
        Me.label1POZIVZADUZENJA.Text = "Poziv na broj zaduženja:"
        Me.textPOZIVZADUZENJA.ContextMenu = Me.contextMenu1
        Me.textPOZIVZADUZENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.POZIVZADUZENJA"))
        Me.textPOZIVZADUZENJA.Location = New System.Drawing.Point(240, 160)
        Me.textPOZIVZADUZENJA.MaxLength = 22
        Me.textPOZIVZADUZENJA.Name = "textPOZIVZADUZENJA"
        Me.textPOZIVZADUZENJA.Size = New System.Drawing.Size(188, 21)
        Me.textPOZIVZADUZENJA.TabIndex = 6
        Me.textPOZIVZADUZENJA.Tag = "POZIVZADUZENJA"
        '
        'label1PRI1, textPRI1
        '
        Me.label1PRI1.Location = New System.Drawing.Point(3, 186)
        Me.label1PRI1.Name = "label1PRI1"
        Me.label1PRI1.Size = New System.Drawing.Size(230, 20)
        Me.label1PRI1.Text = "Primatelj:"
        Me.textPRI1.ContextMenu = Me.contextMenu1
        Me.textPRI1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.PRI1"))
        Me.textPRI1.Location = New System.Drawing.Point(240, 186)
        Me.textPRI1.MaxLength = 20
        Me.textPRI1.Name = "textPRI1"
        Me.textPRI1.Size = New System.Drawing.Size(172, 21)
        Me.textPRI1.TabIndex = 7
        Me.textPRI1.Tag = "PRI1"
        '
        'label1PRI2, textPRI2
        '
        Me.label1PRI2.Location = New System.Drawing.Point(3, 212)
        Me.label1PRI2.Name = "label1PRI2"
        Me.label1PRI2.Size = New System.Drawing.Size(230, 20)
        Me.label1PRI2.Text = "Primatelj (2):"
        Me.textPRI2.ContextMenu = Me.contextMenu1
        Me.textPRI2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.PRI2"))
        Me.textPRI2.Location = New System.Drawing.Point(240, 212)
        Me.textPRI2.MaxLength = 20
        Me.textPRI2.Name = "textPRI2"
        Me.textPRI2.Size = New System.Drawing.Size(172, 21)
        Me.textPRI2.TabIndex = 8
        Me.textPRI2.Tag = "PRI2"
        '
        'label1PRI3, textPRI3
        '
        Me.label1PRI3.Location = New System.Drawing.Point(3, 238)
        Me.label1PRI3.Name = "label1PRI3"
        Me.label1PRI3.Size = New System.Drawing.Size(230, 20)
        Me.label1PRI3.Text = "Primatelj (3):"
        Me.textPRI3.ContextMenu = Me.contextMenu1
        Me.textPRI3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.PRI3"))
        Me.textPRI3.Location = New System.Drawing.Point(240, 238)
        Me.textPRI3.MaxLength = 20
        Me.textPRI3.Name = "textPRI3"
        Me.textPRI3.Size = New System.Drawing.Size(172, 21)
        Me.textPRI3.TabIndex = 9
        Me.textPRI3.Tag = "PRI3"
        '
        'label1BROJRACUNAPRI, textBROJRACUNAPRI
        '
        Me.label1BROJRACUNAPRI.Location = New System.Drawing.Point(3, 264)
        Me.label1BROJRACUNAPRI.Name = "label1BROJRACUNAPRI"
        Me.label1BROJRACUNAPRI.Size = New System.Drawing.Size(230, 20)
        Me.label1BROJRACUNAPRI.Text = "Račun primatelja:"
        Me.textBROJRACUNAPRI.ContextMenu = Me.contextMenu1
        Me.textBROJRACUNAPRI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.BROJRACUNAPRI"))
        Me.textBROJRACUNAPRI.Location = New System.Drawing.Point(240, 264)
        Me.textBROJRACUNAPRI.MaxLength = 18
        Me.textBROJRACUNAPRI.Name = "textBROJRACUNAPRI"
        Me.textBROJRACUNAPRI.Size = New System.Drawing.Size(156, 21)
        Me.textBROJRACUNAPRI.TabIndex = 10
        Me.textBROJRACUNAPRI.Tag = "BROJRACUNAPRI"
        '
        'label1MODELODOBRENJA, textMODELODOBRENJA
        '
        Me.label1MODELODOBRENJA.Location = New System.Drawing.Point(3, 290)
        Me.label1MODELODOBRENJA.Name = "label1MODELODOBRENJA"
        Me.label1MODELODOBRENJA.Size = New System.Drawing.Size(230, 20)
        Me.label1MODELODOBRENJA.Text = "Model odobrenja:"
        Me.textMODELODOBRENJA.ContextMenu = Me.contextMenu1
        Me.textMODELODOBRENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.MODELODOBRENJA"))
        Me.textMODELODOBRENJA.Location = New System.Drawing.Point(240, 290)
        Me.textMODELODOBRENJA.MaxLength = 2
        Me.textMODELODOBRENJA.Name = "textMODELODOBRENJA"
        Me.textMODELODOBRENJA.Size = New System.Drawing.Size(40, 21)
        Me.textMODELODOBRENJA.TabIndex = 11
        Me.textMODELODOBRENJA.Tag = "MODELODOBRENJA"
        '
        'label1POZIVODOBRENJA, textPOZIVODOBRENJA
        '
        Me.label1POZIVODOBRENJA.Location = New System.Drawing.Point(3, 316)
        Me.label1POZIVODOBRENJA.Name = "label1POZIVODOBRENJA"
        Me.label1POZIVODOBRENJA.Size = New System.Drawing.Size(230, 20)
        Me.label1POZIVODOBRENJA.Text = "Poziv na broj odobrenja:"
        Me.textPOZIVODOBRENJA.ContextMenu = Me.contextMenu1
        Me.textPOZIVODOBRENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.POZIVODOBRENJA"))
        Me.textPOZIVODOBRENJA.Location = New System.Drawing.Point(240, 316)
        Me.textPOZIVODOBRENJA.MaxLength = 22
        Me.textPOZIVODOBRENJA.Name = "textPOZIVODOBRENJA"
        Me.textPOZIVODOBRENJA.Size = New System.Drawing.Size(188, 21)
        Me.textPOZIVODOBRENJA.TabIndex = 12
        Me.textPOZIVODOBRENJA.Tag = "POZIVODOBRENJA"
        '
        'label1SIFRAOPISAPLACANJAVIRMAN, textSIFRAOPISAPLACANJAVIRMAN
        '
        Me.label1SIFRAOPISAPLACANJAVIRMAN.Location = New System.Drawing.Point(3, 342)
        Me.label1SIFRAOPISAPLACANJAVIRMAN.Name = "label1SIFRAOPISAPLACANJAVIRMAN"
        Me.label1SIFRAOPISAPLACANJAVIRMAN.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISAPLACANJAVIRMAN.Text = "Šifra opisa plaćanja:"
        Me.textSIFRAOPISAPLACANJAVIRMAN.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISAPLACANJAVIRMAN.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.SIFRAOPISAPLACANJAVIRMAN"))
        Me.textSIFRAOPISAPLACANJAVIRMAN.Location = New System.Drawing.Point(240, 342)
        Me.textSIFRAOPISAPLACANJAVIRMAN.MaxLength = 2
        Me.textSIFRAOPISAPLACANJAVIRMAN.Name = "textSIFRAOPISAPLACANJAVIRMAN"
        Me.textSIFRAOPISAPLACANJAVIRMAN.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISAPLACANJAVIRMAN.TabIndex = 13
        Me.textSIFRAOPISAPLACANJAVIRMAN.Tag = "SIFRAOPISAPLACANJAVIRMAN"
        '
        'label1OPISPLACANJAVIRMAN, textOPISPLACANJAVIRMAN
        '
        Me.label1OPISPLACANJAVIRMAN.Location = New System.Drawing.Point(3, 368)
        Me.label1OPISPLACANJAVIRMAN.Name = "label1OPISPLACANJAVIRMAN"
        Me.label1OPISPLACANJAVIRMAN.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJAVIRMAN.Text = "Opis plaćanja:"
        Me.textOPISPLACANJAVIRMAN.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJAVIRMAN.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.OPISPLACANJAVIRMAN"))
        Me.textOPISPLACANJAVIRMAN.Location = New System.Drawing.Point(240, 368)
        Me.textOPISPLACANJAVIRMAN.MaxLength = 36
        Me.textOPISPLACANJAVIRMAN.Name = "textOPISPLACANJAVIRMAN"
        Me.textOPISPLACANJAVIRMAN.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJAVIRMAN.TabIndex = 14
        Me.textOPISPLACANJAVIRMAN.Tag = "OPISPLACANJAVIRMAN"
        '
        'label1DATUMVALUTE, datePickerDATUMVALUTE
        '
        Me.label1DATUMVALUTE.Location = New System.Drawing.Point(3, 394)
        Me.label1DATUMVALUTE.Name = "label1DATUMVALUTE"
        Me.label1DATUMVALUTE.Size = New System.Drawing.Size(230, 20)
        Me.label1DATUMVALUTE.Text = "Datum valute:"
        Me.datePickerDATUMVALUTE.ContextMenu = Me.contextMenu1
        Me.datePickerDATUMVALUTE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.DATUMVALUTE"))
        Me.datePickerDATUMVALUTE.Location = New System.Drawing.Point(240, 394)
        Me.datePickerDATUMVALUTE.Nullable = True
        Me.datePickerDATUMVALUTE.Name = "datePickerDATUMVALUTE"
        Me.datePickerDATUMVALUTE.Size = New System.Drawing.Size(110, 21)
        Me.datePickerDATUMVALUTE.TabIndex = 15
        Me.datePickerDATUMVALUTE.Tag = "DATUMVALUTE"
        '
        'label1DATUMPODNOSENJA, datePickerDATUMPODNOSENJA
        '
        Me.label1DATUMPODNOSENJA.Location = New System.Drawing.Point(3, 420)
        Me.label1DATUMPODNOSENJA.Name = "label1DATUMPODNOSENJA"
        Me.label1DATUMPODNOSENJA.Size = New System.Drawing.Size(230, 20)
        Me.label1DATUMPODNOSENJA.Text = "Datum podnošenja:"
        Me.datePickerDATUMPODNOSENJA.ContextMenu = Me.contextMenu1
        Me.datePickerDATUMPODNOSENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.DATUMPODNOSENJA"))
        Me.datePickerDATUMPODNOSENJA.Location = New System.Drawing.Point(240, 420)
        Me.datePickerDATUMPODNOSENJA.Nullable = True
        Me.datePickerDATUMPODNOSENJA.Name = "datePickerDATUMPODNOSENJA"
        Me.datePickerDATUMPODNOSENJA.Size = New System.Drawing.Size(110, 21)
        Me.datePickerDATUMPODNOSENJA.TabIndex = 16
        Me.datePickerDATUMPODNOSENJA.Tag = "DATUMPODNOSENJA"
        '
        'label1IZVORDOKUMENTA, textIZVORDOKUMENTA
        '
        Me.label1IZVORDOKUMENTA.Location = New System.Drawing.Point(3, 446)
        Me.label1IZVORDOKUMENTA.Name = "label1IZVORDOKUMENTA"
        Me.label1IZVORDOKUMENTA.Size = New System.Drawing.Size(230, 20)
        Me.label1IZVORDOKUMENTA.Text = "Izvor dokumenta:"
        Me.textIZVORDOKUMENTA.ContextMenu = Me.contextMenu1
        Me.textIZVORDOKUMENTA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.IZVORDOKUMENTA"))
        Me.textIZVORDOKUMENTA.Location = New System.Drawing.Point(240, 446)
        Me.textIZVORDOKUMENTA.MaxLength = 3
        Me.textIZVORDOKUMENTA.Name = "textIZVORDOKUMENTA"
        Me.textIZVORDOKUMENTA.Size = New System.Drawing.Size(40, 21)
        Me.textIZVORDOKUMENTA.TabIndex = 17
        Me.textIZVORDOKUMENTA.Tag = "IZVORDOKUMENTA"
        '
        'label1OZNACEN, checkOZNACEN
        '
        Me.label1OZNACEN.Location = New System.Drawing.Point(3, 472)
        Me.label1OZNACEN.Name = "label1OZNACEN"
        Me.label1OZNACEN.Size = New System.Drawing.Size(230, 20)
        Me.label1OZNACEN.Text = "Označen:"
        Me.checkOZNACEN.ContextMenu = Me.contextMenu1
        Me.checkOZNACEN.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsVIRMANIDataSet1, "VIRMANI.OZNACEN"))
        Me.checkOZNACEN.Location = New System.Drawing.Point(240, 472)
        Me.checkOZNACEN.Name = "checkOZNACEN"
        Me.checkOZNACEN.Size = New System.Drawing.Size(20, 21)
        Me.checkOZNACEN.TabIndex = 18
        Me.checkOZNACEN.Tag = "OZNACEN"
        '
        'label1IZNOS, textIZNOS
        '
        Me.label1IZNOS.Location = New System.Drawing.Point(3, 498)
        Me.label1IZNOS.Name = "label1IZNOS"
        Me.label1IZNOS.Size = New System.Drawing.Size(230, 20)
        Me.label1IZNOS.Text = "Iznos:"
        Me.textIZNOS.ContextMenu = Me.contextMenu1
        Me.textIZNOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.IZNOS"))
        Me.textIZNOS.Location = New System.Drawing.Point(240, 498)
        Me.textIZNOS.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textIZNOS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textIZNOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOS.Nullable = True
        Me.textIZNOS.Name = "textIZNOS"
        Me.textIZNOS.Size = New System.Drawing.Size(100, 21)
        Me.textIZNOS.TabIndex = 19
        Me.textIZNOS.Tag = "IZNOS"
        '
        'label1NAMJENA, textNAMJENA
        '
        Me.label1NAMJENA.Location = New System.Drawing.Point(3, 524)
        Me.label1NAMJENA.Name = "label1NAMJENA"
        Me.label1NAMJENA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAMJENA.Text = "Namjena:"
        Me.textNAMJENA.ContextMenu = Me.contextMenu1
        Me.textNAMJENA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.NAMJENA"))
        Me.textNAMJENA.Location = New System.Drawing.Point(240, 524)
        Me.textNAMJENA.MaxLength = 20
        Me.textNAMJENA.Name = "textNAMJENA"
        Me.textNAMJENA.Size = New System.Drawing.Size(172, 21)
        Me.textNAMJENA.TabIndex = 20
        Me.textNAMJENA.Tag = "NAMJENA"
        '
        'label1HUB3_SIFRANAMJENE, textHUB3_SIFRANAMJENE
        '
        Me.label1HUB3_SIFRANAMJENE.Location = New System.Drawing.Point(3, 550)
        Me.label1HUB3_SIFRANAMJENE.Name = "label1HUB3_SIFRANAMJENE"
        Me.label1HUB3_SIFRANAMJENE.Size = New System.Drawing.Size(230, 20)
        Me.label1HUB3_SIFRANAMJENE.Text = "Šifra namjene:"
        Me.textHUB3_SIFRANAMJENE.ContextMenu = Me.contextMenu1
        Me.textHUB3_SIFRANAMJENE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.HUB3_SIFRANAMJENE"))
        Me.textHUB3_SIFRANAMJENE.Location = New System.Drawing.Point(240, 550)
        Me.textHUB3_SIFRANAMJENE.MaxLength = 4
        Me.textHUB3_SIFRANAMJENE.Name = "textHUB3_SIFRANAMJENE"
        Me.textHUB3_SIFRANAMJENE.Size = New System.Drawing.Size(44, 21)
        Me.textHUB3_SIFRANAMJENE.TabIndex = 21
        Me.textHUB3_SIFRANAMJENE.Tag = "HUB3_SIFRANAMJENE"
        '
        'label1HUB3_HITNO, checkHUB3_HITNO
        '
        Me.label1HUB3_HITNO.Location = New System.Drawing.Point(3, 576)
        Me.label1HUB3_HITNO.Name = "label1HUB3_HITNO"
        Me.label1HUB3_HITNO.Size = New System.Drawing.Size(230, 20)
        Me.label1HUB3_HITNO.Text = "Hitno:"
        Me.checkHUB3_HITNO.ContextMenu = Me.contextMenu1
        Me.checkHUB3_HITNO.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsVIRMANIDataSet1, "VIRMANI.HUB3_HITNO"))
        Me.checkHUB3_HITNO.Location = New System.Drawing.Point(240, 576)
        Me.checkHUB3_HITNO.Name = "checkHUB3_HITNO"
        Me.checkHUB3_HITNO.Size = New System.Drawing.Size(20, 21)
        Me.checkHUB3_HITNO.TabIndex = 22
        Me.checkHUB3_HITNO.Tag = "HUB3_HITNO"
        '
        'label1SIFRAVRSTEOSOBNOGPRIMANJA, textSIFRAVRSTEOSOBNOGPRIMANJA
        '
        Me.label1SIFRAVRSTEOSOBNOGPRIMANJA.Location = New System.Drawing.Point(3, 602)
        Me.label1SIFRAVRSTEOSOBNOGPRIMANJA.Name = "label1SIFRAVRSTEOSOBNOGPRIMANJA"
        Me.label1SIFRAVRSTEOSOBNOGPRIMANJA.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAVRSTEOSOBNOGPRIMANJA.Text = "Šifra vrste osobnog primanja:"
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.ContextMenu = Me.contextMenu1
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVIRMANIDataSet1, "VIRMANI.SIFRAVRSTEOSOBNOGPRIMANJA"))
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.Location = New System.Drawing.Point(240, 602)
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.MaxLength = 4
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.Name = "textSIFRAVRSTEOSOBNOGPRIMANJA"
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.Size = New System.Drawing.Size(44, 21)
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.TabIndex = 23
        Me.textSIFRAVRSTEOSOBNOGPRIMANJA.Tag = "SIFRAVRSTEOSOBNOGPRIMANJA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOBRACUNAVIRMAN)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOBRACUNAVIRMAN)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PLA1)
        Me.Form_Fill_Panel.Controls.Add(Me.textPLA1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PLA2)
        Me.Form_Fill_Panel.Controls.Add(Me.textPLA2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PLA3)
        Me.Form_Fill_Panel.Controls.Add(Me.textPLA3)
        Me.Form_Fill_Panel.Controls.Add(Me.label1BROJRACUNAPLA)
        Me.Form_Fill_Panel.Controls.Add(Me.textBROJRACUNAPLA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MODELZADUZENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMODELZADUZENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POZIVZADUZENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOZIVZADUZENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRI1)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRI1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRI2)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRI2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRI3)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRI3)
        Me.Form_Fill_Panel.Controls.Add(Me.label1BROJRACUNAPRI)
        Me.Form_Fill_Panel.Controls.Add(Me.textBROJRACUNAPRI)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MODELODOBRENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMODELODOBRENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POZIVODOBRENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOZIVODOBRENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJAVIRMAN)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJAVIRMAN)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJAVIRMAN)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJAVIRMAN)
        Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMVALUTE)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMVALUTE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMPODNOSENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMPODNOSENJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IZVORDOKUMENTA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIZVORDOKUMENTA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OZNACEN)
        Me.Form_Fill_Panel.Controls.Add(Me.checkOZNACEN)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IZNOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textIZNOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAMJENA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAMJENA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1HUB3_SIFRANAMJENE)
        Me.Form_Fill_Panel.Controls.Add(Me.textHUB3_SIFRANAMJENE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1HUB3_HITNO)
        Me.Form_Fill_Panel.Controls.Add(Me.checkHUB3_HITNO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAVRSTEOSOBNOGPRIMANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAVRSTEOSOBNOGPRIMANJA)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 636)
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
        Me.errorProvider1.DataMember = "VIRMANI"
        Me.errorProvider1.DataSource = Me.dsVIRMANIDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'VIRMANIFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "VIRMANIFormUserControl"
        Me.Size = New System.Drawing.Size(700, 636)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
