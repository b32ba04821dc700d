Partial Class ELEMENTFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDELEMENT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDVRSTAELEMENTA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDVRSTAELEMENTA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textNAZIVVRSTAELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDOSNOVAOSIGURANJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDOSNOVAOSIGURANJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents textNAZIVOSNOVAOSIGURANJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POSTOTAK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOSTOTAK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MOELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMOELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MZELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMZELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PZELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPZELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJAELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJAELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJAELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJAELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POSTAVLJAMZPZSVIMVIRMANIMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkPOSTAVLJAMZPZSVIMVIRMANIMA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1ZBRAJASATEUFONDSATI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkZBRAJASATEUFONDSATI As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private dsELEMENTDataSet1 As ZalbeNex.ELEMENTDataSet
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
        Me.dsELEMENTDataSet1 = New ZalbeNex.ELEMENTDataSet
        Me.label1IDELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textIDELEMENT = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDVRSTAELEMENTA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDVRSTAELEMENTA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.textNAZIVVRSTAELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDOSNOVAOSIGURANJA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDOSNOVAOSIGURANJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.textNAZIVOSNOVAOSIGURANJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POSTOTAK = New Infragistics.Win.Misc.UltraLabel
        Me.textPOSTOTAK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MOELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textMOELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textPOELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MZELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textMZELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PZELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textPZELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISAPLACANJAELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJAELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJAELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJAELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POSTAVLJAMZPZSVIMVIRMANIMA = New Infragistics.Win.Misc.UltraLabel
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1ZBRAJASATEUFONDSATI = New Infragistics.Win.Misc.UltraLabel
        Me.checkZBRAJASATEUFONDSATI = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDELEMENT, textIDELEMENT
        '
        Me.label1IDELEMENT.Location = New System.Drawing.Point(3, 4)
        Me.label1IDELEMENT.Name = "label1IDELEMENT"
        Me.label1IDELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1IDELEMENT.Text = "Šifra elementa:"
        Me.textIDELEMENT.ContextMenu = Me.contextMenu1
        Me.textIDELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.IDELEMENT"))
        Me.textIDELEMENT.Location = New System.Drawing.Point(240, 4)
        Me.textIDELEMENT.MaskInput = "{LOC}-nnnnn"
        Me.textIDELEMENT.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDELEMENT.Name = "textIDELEMENT"
        Me.textIDELEMENT.Size = New System.Drawing.Size(100, 21)
        Me.textIDELEMENT.TabIndex = 0
        Me.textIDELEMENT.Tag = "IDELEMENT"
        '
        'label1NAZIVELEMENT, textNAZIVELEMENT
        '
        Me.label1NAZIVELEMENT.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVELEMENT.Name = "label1NAZIVELEMENT"
        Me.label1NAZIVELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVELEMENT.Text = "Naziv elementa:"
        Me.textNAZIVELEMENT.ContextMenu = Me.contextMenu1
        Me.textNAZIVELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.NAZIVELEMENT"))
        Me.textNAZIVELEMENT.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVELEMENT.MaxLength = 50
        Me.textNAZIVELEMENT.Name = "textNAZIVELEMENT"
        Me.textNAZIVELEMENT.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVELEMENT.TabIndex = 1
        Me.textNAZIVELEMENT.Tag = "NAZIVELEMENT"
        '
        'label1IDVRSTAELEMENTA, textIDVRSTAELEMENTA
        '
        Me.label1IDVRSTAELEMENTA.Location = New System.Drawing.Point(3, 56)
        Me.label1IDVRSTAELEMENTA.Name = "label1IDVRSTAELEMENTA"
        Me.label1IDVRSTAELEMENTA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDVRSTAELEMENTA.Text = "Vrsta elementa:"
        Me.textIDVRSTAELEMENTA.ContextMenu = Me.contextMenu1
        Me.textIDVRSTAELEMENTA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.IDVRSTAELEMENTA"))
        Me.textIDVRSTAELEMENTA.Location = New System.Drawing.Point(240, 56)
        Me.textIDVRSTAELEMENTA.MaskInput = "{LOC}-nnnnn"
        Me.textIDVRSTAELEMENTA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDVRSTAELEMENTA.Nullable = True
        Me.textIDVRSTAELEMENTA.Name = "textIDVRSTAELEMENTA"
        Me.textIDVRSTAELEMENTA.Size = New System.Drawing.Size(100, 21)
        Me.textIDVRSTAELEMENTA.TabIndex = 2
        Me.textIDVRSTAELEMENTA.Tag = "IDVRSTAELEMENTA"
        Me.textIDVRSTAELEMENTA.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectVRSTAELEMENTIDVRSTAELEMENTA"))
        '
        'textNAZIVVRSTAELEMENT
        '
        Me.textNAZIVVRSTAELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsELEMENTDataSet1, "ELEMENT.NAZIVVRSTAELEMENT"))
        Me.textNAZIVVRSTAELEMENT.Location = New System.Drawing.Point(346, 56)
        Me.textNAZIVVRSTAELEMENT.Name = "textNAZIVVRSTAELEMENT"
        Me.textNAZIVVRSTAELEMENT.ReadOnly = True
        Me.textNAZIVVRSTAELEMENT.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVVRSTAELEMENT.TabStop = False
        '
        'label1IDOSNOVAOSIGURANJA, textIDOSNOVAOSIGURANJA
        '
        Me.label1IDOSNOVAOSIGURANJA.Location = New System.Drawing.Point(3, 82)
        Me.label1IDOSNOVAOSIGURANJA.Name = "label1IDOSNOVAOSIGURANJA"
        Me.label1IDOSNOVAOSIGURANJA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDOSNOVAOSIGURANJA.Text = "Osnova osiguranja:"
        Me.textIDOSNOVAOSIGURANJA.ContextMenu = Me.contextMenu1
        Me.textIDOSNOVAOSIGURANJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.IDOSNOVAOSIGURANJA"))
        Me.textIDOSNOVAOSIGURANJA.Location = New System.Drawing.Point(240, 82)
        Me.textIDOSNOVAOSIGURANJA.Nullable = True
        Me.textIDOSNOVAOSIGURANJA.MaxLength = 2
        Me.textIDOSNOVAOSIGURANJA.Name = "textIDOSNOVAOSIGURANJA"
        Me.textIDOSNOVAOSIGURANJA.Size = New System.Drawing.Size(90, 21)
        Me.textIDOSNOVAOSIGURANJA.TabIndex = 3
        Me.textIDOSNOVAOSIGURANJA.Tag = "IDOSNOVAOSIGURANJA"
        Me.textIDOSNOVAOSIGURANJA.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectOSNOVAOSIGURANJAIDOSNOVAOSIGURANJA"))
        '
        'textNAZIVOSNOVAOSIGURANJA
        '
        Me.textNAZIVOSNOVAOSIGURANJA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsELEMENTDataSet1, "ELEMENT.NAZIVOSNOVAOSIGURANJA"))
        Me.textNAZIVOSNOVAOSIGURANJA.Location = New System.Drawing.Point(336, 82)
        Me.textNAZIVOSNOVAOSIGURANJA.Name = "textNAZIVOSNOVAOSIGURANJA"
        Me.textNAZIVOSNOVAOSIGURANJA.ReadOnly = True
        Me.textNAZIVOSNOVAOSIGURANJA.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVOSNOVAOSIGURANJA.TabStop = False
        '
        'label1POSTOTAK, textPOSTOTAK
        '
        Me.label1POSTOTAK.Location = New System.Drawing.Point(3, 108)
        Me.label1POSTOTAK.Name = "label1POSTOTAK"
        Me.label1POSTOTAK.Size = New System.Drawing.Size(230, 20)
        Me.label1POSTOTAK.Text = "Postotak:"
        Me.textPOSTOTAK.ContextMenu = Me.contextMenu1
        Me.textPOSTOTAK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.POSTOTAK"))
        Me.textPOSTOTAK.Location = New System.Drawing.Point(240, 108)
        Me.textPOSTOTAK.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textPOSTOTAK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textPOSTOTAK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textPOSTOTAK.Nullable = True
        Me.textPOSTOTAK.Name = "textPOSTOTAK"
        Me.textPOSTOTAK.Size = New System.Drawing.Size(100, 21)
        Me.textPOSTOTAK.TabIndex = 4
        Me.textPOSTOTAK.Tag = "POSTOTAK"
        '
        'label1MOELEMENT, textMOELEMENT
        '
        Me.label1MOELEMENT.Location = New System.Drawing.Point(3, 134)
        Me.label1MOELEMENT.Name = "label1MOELEMENT"
        Me.label1MOELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1MOELEMENT.Text = "Model odobrenja:"
        Me.textMOELEMENT.ContextMenu = Me.contextMenu1
        Me.textMOELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.MOELEMENT"))
        Me.textMOELEMENT.Location = New System.Drawing.Point(240, 134)
        Me.textMOELEMENT.MaxLength = 2
        Me.textMOELEMENT.Name = "textMOELEMENT"
        Me.textMOELEMENT.Size = New System.Drawing.Size(40, 21)
        Me.textMOELEMENT.TabIndex = 5
        Me.textMOELEMENT.Tag = "MOELEMENT"
        '
        'label1POELEMENT, textPOELEMENT
        '
        Me.label1POELEMENT.Location = New System.Drawing.Point(3, 160)
        Me.label1POELEMENT.Name = "label1POELEMENT"
        Me.label1POELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1POELEMENT.Text = "Poziv na broj odobrenja:"
        Me.textPOELEMENT.ContextMenu = Me.contextMenu1
        Me.textPOELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.POELEMENT"))
        Me.textPOELEMENT.Location = New System.Drawing.Point(240, 160)
        Me.textPOELEMENT.MaxLength = 22
        Me.textPOELEMENT.Name = "textPOELEMENT"
        Me.textPOELEMENT.Size = New System.Drawing.Size(188, 21)
        Me.textPOELEMENT.TabIndex = 6
        Me.textPOELEMENT.Tag = "POELEMENT"
        '
        'label1MZELEMENT, textMZELEMENT
        '
        Me.label1MZELEMENT.Location = New System.Drawing.Point(3, 186)
        Me.label1MZELEMENT.Name = "label1MZELEMENT"
        Me.label1MZELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1MZELEMENT.Text = "Model zaduženja:"
        Me.textMZELEMENT.ContextMenu = Me.contextMenu1
        Me.textMZELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.MZELEMENT"))
        Me.textMZELEMENT.Location = New System.Drawing.Point(240, 186)
        Me.textMZELEMENT.MaxLength = 2
        Me.textMZELEMENT.Name = "textMZELEMENT"
        Me.textMZELEMENT.Size = New System.Drawing.Size(40, 21)
        Me.textMZELEMENT.TabIndex = 7
        Me.textMZELEMENT.Tag = "MZELEMENT"
        '
        'label1PZELEMENT, textPZELEMENT
        '
        Me.label1PZELEMENT.Location = New System.Drawing.Point(3, 212)
        Me.label1PZELEMENT.Name = "label1PZELEMENT"
        Me.label1PZELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1PZELEMENT.Text = "Poziv na broj zaduženja:"
        Me.textPZELEMENT.ContextMenu = Me.contextMenu1
        Me.textPZELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.PZELEMENT"))
        Me.textPZELEMENT.Location = New System.Drawing.Point(240, 212)
        Me.textPZELEMENT.MaxLength = 22
        Me.textPZELEMENT.Name = "textPZELEMENT"
        Me.textPZELEMENT.Size = New System.Drawing.Size(188, 21)
        Me.textPZELEMENT.TabIndex = 8
        Me.textPZELEMENT.Tag = "PZELEMENT"
        '
        'label1SIFRAOPISAPLACANJAELEMENT, textSIFRAOPISAPLACANJAELEMENT
        '
        Me.label1SIFRAOPISAPLACANJAELEMENT.Location = New System.Drawing.Point(3, 238)
        Me.label1SIFRAOPISAPLACANJAELEMENT.Name = "label1SIFRAOPISAPLACANJAELEMENT"
        Me.label1SIFRAOPISAPLACANJAELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISAPLACANJAELEMENT.Text = "Šifra opisa plaćanja:"
        Me.textSIFRAOPISAPLACANJAELEMENT.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISAPLACANJAELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.SIFRAOPISAPLACANJAELEMENT"))
        Me.textSIFRAOPISAPLACANJAELEMENT.Location = New System.Drawing.Point(240, 238)
        Me.textSIFRAOPISAPLACANJAELEMENT.MaxLength = 2
        Me.textSIFRAOPISAPLACANJAELEMENT.Name = "textSIFRAOPISAPLACANJAELEMENT"
        Me.textSIFRAOPISAPLACANJAELEMENT.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISAPLACANJAELEMENT.TabIndex = 9
        Me.textSIFRAOPISAPLACANJAELEMENT.Tag = "SIFRAOPISAPLACANJAELEMENT"
        '
        'label1OPISPLACANJAELEMENT, textOPISPLACANJAELEMENT
        '
        Me.label1OPISPLACANJAELEMENT.Location = New System.Drawing.Point(3, 264)
        Me.label1OPISPLACANJAELEMENT.Name = "label1OPISPLACANJAELEMENT"
        Me.label1OPISPLACANJAELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJAELEMENT.Text = "Opis plaćanja:"
        Me.textOPISPLACANJAELEMENT.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJAELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsELEMENTDataSet1, "ELEMENT.OPISPLACANJAELEMENT"))
        Me.textOPISPLACANJAELEMENT.Location = New System.Drawing.Point(240, 264)
        Me.textOPISPLACANJAELEMENT.MaxLength = 36
        Me.textOPISPLACANJAELEMENT.Name = "textOPISPLACANJAELEMENT"
        Me.textOPISPLACANJAELEMENT.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJAELEMENT.TabIndex = 10
        Me.textOPISPLACANJAELEMENT.Tag = "OPISPLACANJAELEMENT"
        '
        'label1POSTAVLJAMZPZSVIMVIRMANIMA, checkPOSTAVLJAMZPZSVIMVIRMANIMA
        '
        Me.label1POSTAVLJAMZPZSVIMVIRMANIMA.Location = New System.Drawing.Point(3, 290)
        Me.label1POSTAVLJAMZPZSVIMVIRMANIMA.Name = "label1POSTAVLJAMZPZSVIMVIRMANIMA"
        Me.label1POSTAVLJAMZPZSVIMVIRMANIMA.Size = New System.Drawing.Size(230, 20)
        Me.label1POSTAVLJAMZPZSVIMVIRMANIMA.Text = "Model i poziv zaduženja na sve virmane:"
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.ContextMenu = Me.contextMenu1
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsELEMENTDataSet1, "ELEMENT.POSTAVLJAMZPZSVIMVIRMANIMA"))
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.Location = New System.Drawing.Point(240, 290)
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.Name = "checkPOSTAVLJAMZPZSVIMVIRMANIMA"
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.Size = New System.Drawing.Size(20, 21)
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.TabIndex = 11
        Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA.Tag = "POSTAVLJAMZPZSVIMVIRMANIMA"
        '
        'label1ZBRAJASATEUFONDSATI, checkZBRAJASATEUFONDSATI
        '
        Me.label1ZBRAJASATEUFONDSATI.Location = New System.Drawing.Point(3, 316)
        Me.label1ZBRAJASATEUFONDSATI.Name = "label1ZBRAJASATEUFONDSATI"
        Me.label1ZBRAJASATEUFONDSATI.Size = New System.Drawing.Size(230, 20)
        Me.label1ZBRAJASATEUFONDSATI.Text = "Zbraja sate u fond sati:"
        Me.checkZBRAJASATEUFONDSATI.ContextMenu = Me.contextMenu1
        Me.checkZBRAJASATEUFONDSATI.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsELEMENTDataSet1, "ELEMENT.ZBRAJASATEUFONDSATI"))
        Me.checkZBRAJASATEUFONDSATI.Location = New System.Drawing.Point(240, 316)
        Me.checkZBRAJASATEUFONDSATI.Name = "checkZBRAJASATEUFONDSATI"
        Me.checkZBRAJASATEUFONDSATI.Size = New System.Drawing.Size(20, 21)
        Me.checkZBRAJASATEUFONDSATI.TabIndex = 12
        Me.checkZBRAJASATEUFONDSATI.Tag = "ZBRAJASATEUFONDSATI"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDVRSTAELEMENTA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDVRSTAELEMENTA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVRSTAELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POSTOTAK)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOSTOTAK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MOELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textMOELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MZELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textMZELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PZELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textPZELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJAELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJAELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJAELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJAELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POSTAVLJAMZPZSVIMVIRMANIMA)
        Me.Form_Fill_Panel.Controls.Add(Me.checkPOSTAVLJAMZPZSVIMVIRMANIMA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZBRAJASATEUFONDSATI)
        Me.Form_Fill_Panel.Controls.Add(Me.checkZBRAJASATEUFONDSATI)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(760, 350)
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
        Me.errorProvider1.DataMember = "ELEMENT"
        Me.errorProvider1.DataSource = Me.dsELEMENTDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'ELEMENTFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ELEMENTFormUserControl"
        Me.Size = New System.Drawing.Size(760, 350)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
