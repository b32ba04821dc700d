Partial Class POREZFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDPOREZ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1STOPAPOREZA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSTOPAPOREZA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1POREZMJESECNO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOREZMJESECNO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MOPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMOPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MZPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMZPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PZPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPZPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJPOREZ1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJPOREZ1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJPOREZ2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJPOREZ2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJAPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJAPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJAPOREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJAPOREZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1VRIJEDIOD As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerVRIJEDIOD As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1VRIJEDIDO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerVRIJEDIDO As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private dsPOREZDataSet1 As ZalbeNex.POREZDataSet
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
        Me.dsPOREZDataSet1 = New ZalbeNex.POREZDataSet
        Me.label1IDPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textIDPOREZ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1STOPAPOREZA = New Infragistics.Win.Misc.UltraLabel
        Me.textSTOPAPOREZA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1POREZMJESECNO = New Infragistics.Win.Misc.UltraLabel
        Me.textPOREZMJESECNO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MOPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textMOPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textPOPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MZPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textMZPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PZPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textPZPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJPOREZ1 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJPOREZ1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJPOREZ2 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJPOREZ2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISAPLACANJAPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJAPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJAPOREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJAPOREZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1VRIJEDIOD = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerVRIJEDIOD = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1VRIJEDIDO = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerVRIJEDIDO = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDPOREZ, textIDPOREZ
        '
        Me.label1IDPOREZ.Location = New System.Drawing.Point(3, 4)
        Me.label1IDPOREZ.Name = "label1IDPOREZ"
        Me.label1IDPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1IDPOREZ.Text = "Šifra poreza:"
        Me.textIDPOREZ.ContextMenu = Me.contextMenu1
        Me.textIDPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.IDPOREZ"))
        Me.textIDPOREZ.Location = New System.Drawing.Point(240, 4)
        Me.textIDPOREZ.MaskInput = "{LOC}-nnnnn"
        Me.textIDPOREZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDPOREZ.Name = "textIDPOREZ"
        Me.textIDPOREZ.Size = New System.Drawing.Size(100, 21)
        Me.textIDPOREZ.TabIndex = 0
        Me.textIDPOREZ.Tag = "IDPOREZ"
        '
        'label1NAZIVPOREZ, textNAZIVPOREZ
        '
        Me.label1NAZIVPOREZ.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVPOREZ.Name = "label1NAZIVPOREZ"
        Me.label1NAZIVPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVPOREZ.Text = "Naziv poreza:"
        Me.textNAZIVPOREZ.ContextMenu = Me.contextMenu1
        Me.textNAZIVPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.NAZIVPOREZ"))
        Me.textNAZIVPOREZ.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVPOREZ.MaxLength = 50
        Me.textNAZIVPOREZ.Name = "textNAZIVPOREZ"
        Me.textNAZIVPOREZ.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVPOREZ.TabIndex = 1
        Me.textNAZIVPOREZ.Tag = "NAZIVPOREZ"
        '
        'label1STOPAPOREZA, textSTOPAPOREZA
        '
        Me.label1STOPAPOREZA.Location = New System.Drawing.Point(3, 56)
        Me.label1STOPAPOREZA.Name = "label1STOPAPOREZA"
        Me.label1STOPAPOREZA.Size = New System.Drawing.Size(230, 20)
        Me.label1STOPAPOREZA.Text = "Stopa poreza:"
        Me.textSTOPAPOREZA.ContextMenu = Me.contextMenu1
        Me.textSTOPAPOREZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.STOPAPOREZA"))
        Me.textSTOPAPOREZA.Location = New System.Drawing.Point(240, 56)
        Me.textSTOPAPOREZA.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textSTOPAPOREZA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textSTOPAPOREZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textSTOPAPOREZA.Nullable = True
        Me.textSTOPAPOREZA.Name = "textSTOPAPOREZA"
        Me.textSTOPAPOREZA.Size = New System.Drawing.Size(100, 21)
        Me.textSTOPAPOREZA.TabIndex = 2
        Me.textSTOPAPOREZA.Tag = "STOPAPOREZA"
        '
        'label1POREZMJESECNO, textPOREZMJESECNO
        '
        Me.label1POREZMJESECNO.Location = New System.Drawing.Point(3, 82)
        Me.label1POREZMJESECNO.Name = "label1POREZMJESECNO"
        Me.label1POREZMJESECNO.Size = New System.Drawing.Size(230, 20)
        Me.label1POREZMJESECNO.Text = "Mjesečna osnovica:"
        Me.textPOREZMJESECNO.ContextMenu = Me.contextMenu1
        Me.textPOREZMJESECNO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.POREZMJESECNO"))
        Me.textPOREZMJESECNO.Location = New System.Drawing.Point(240, 82)
        Me.textPOREZMJESECNO.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textPOREZMJESECNO.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textPOREZMJESECNO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textPOREZMJESECNO.Nullable = True
        Me.textPOREZMJESECNO.Name = "textPOREZMJESECNO"
        Me.textPOREZMJESECNO.Size = New System.Drawing.Size(100, 21)
        Me.textPOREZMJESECNO.TabIndex = 3
        Me.textPOREZMJESECNO.Tag = "POREZMJESECNO"
        '
        'label1MOPOREZ, textMOPOREZ
        '
        Me.label1MOPOREZ.Location = New System.Drawing.Point(3, 108)
        Me.label1MOPOREZ.Name = "label1MOPOREZ"
        Me.label1MOPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1MOPOREZ.Text = "Model odobrenja:"
        Me.textMOPOREZ.ContextMenu = Me.contextMenu1
        Me.textMOPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.MOPOREZ"))
        Me.textMOPOREZ.Location = New System.Drawing.Point(240, 108)
        Me.textMOPOREZ.MaxLength = 2
        Me.textMOPOREZ.Name = "textMOPOREZ"
        Me.textMOPOREZ.Size = New System.Drawing.Size(40, 21)
        Me.textMOPOREZ.TabIndex = 4
        Me.textMOPOREZ.Tag = "MOPOREZ"
        '
        'label1POPOREZ, textPOPOREZ
        '
        Me.label1POPOREZ.Location = New System.Drawing.Point(3, 134)
        Me.label1POPOREZ.Name = "label1POPOREZ"
        Me.label1POPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1POPOREZ.Text = "Poziv na broj odobrenja:"
        Me.textPOPOREZ.ContextMenu = Me.contextMenu1
        Me.textPOPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.POPOREZ"))
        Me.textPOPOREZ.Location = New System.Drawing.Point(240, 134)
        Me.textPOPOREZ.MaxLength = 22
        Me.textPOPOREZ.Name = "textPOPOREZ"
        Me.textPOPOREZ.Size = New System.Drawing.Size(188, 21)
        Me.textPOPOREZ.TabIndex = 5
        Me.textPOPOREZ.Tag = "POPOREZ"
        '
        'label1MZPOREZ, textMZPOREZ
        '
        Me.label1MZPOREZ.Location = New System.Drawing.Point(3, 160)
        Me.label1MZPOREZ.Name = "label1MZPOREZ"
        Me.label1MZPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1MZPOREZ.Text = "Model zaduženja:"
        Me.textMZPOREZ.ContextMenu = Me.contextMenu1
        Me.textMZPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.MZPOREZ"))
        Me.textMZPOREZ.Location = New System.Drawing.Point(240, 160)
        Me.textMZPOREZ.MaxLength = 2
        Me.textMZPOREZ.Name = "textMZPOREZ"
        Me.textMZPOREZ.Size = New System.Drawing.Size(40, 21)
        Me.textMZPOREZ.TabIndex = 6
        Me.textMZPOREZ.Tag = "MZPOREZ"
        '
        'label1PZPOREZ, textPZPOREZ
        '
        Me.label1PZPOREZ.Location = New System.Drawing.Point(3, 186)
        Me.label1PZPOREZ.Name = "label1PZPOREZ"
        Me.label1PZPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1PZPOREZ.Text = "Poziv na broj zaduženja:"
        Me.textPZPOREZ.ContextMenu = Me.contextMenu1
        Me.textPZPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.PZPOREZ"))
        Me.textPZPOREZ.Location = New System.Drawing.Point(240, 186)
        Me.textPZPOREZ.MaxLength = 22
        Me.textPZPOREZ.Name = "textPZPOREZ"
        Me.textPZPOREZ.Size = New System.Drawing.Size(188, 21)
        Me.textPZPOREZ.TabIndex = 7
        Me.textPZPOREZ.Tag = "PZPOREZ"
        '
        'label1PRIMATELJPOREZ1, textPRIMATELJPOREZ1
        '
        Me.label1PRIMATELJPOREZ1.Location = New System.Drawing.Point(3, 212)
        Me.label1PRIMATELJPOREZ1.Name = "label1PRIMATELJPOREZ1"
        Me.label1PRIMATELJPOREZ1.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJPOREZ1.Text = "Primatelj:"
        Me.textPRIMATELJPOREZ1.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJPOREZ1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.PRIMATELJPOREZ1"))
        Me.textPRIMATELJPOREZ1.Location = New System.Drawing.Point(240, 212)
        Me.textPRIMATELJPOREZ1.MaxLength = 20
        Me.textPRIMATELJPOREZ1.Name = "textPRIMATELJPOREZ1"
        Me.textPRIMATELJPOREZ1.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJPOREZ1.TabIndex = 8
        Me.textPRIMATELJPOREZ1.Tag = "PRIMATELJPOREZ1"
        '
        'label1PRIMATELJPOREZ2, textPRIMATELJPOREZ2
        '
        Me.label1PRIMATELJPOREZ2.Location = New System.Drawing.Point(3, 238)
        Me.label1PRIMATELJPOREZ2.Name = "label1PRIMATELJPOREZ2"
        Me.label1PRIMATELJPOREZ2.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJPOREZ2.Text = "Primatelj (2):"
        Me.textPRIMATELJPOREZ2.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJPOREZ2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.PRIMATELJPOREZ2"))
        Me.textPRIMATELJPOREZ2.Location = New System.Drawing.Point(240, 238)
        Me.textPRIMATELJPOREZ2.MaxLength = 20
        Me.textPRIMATELJPOREZ2.Name = "textPRIMATELJPOREZ2"
        Me.textPRIMATELJPOREZ2.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJPOREZ2.TabIndex = 9
        Me.textPRIMATELJPOREZ2.Tag = "PRIMATELJPOREZ2"
        '
        'label1SIFRAOPISAPLACANJAPOREZ, textSIFRAOPISAPLACANJAPOREZ
        '
        Me.label1SIFRAOPISAPLACANJAPOREZ.Location = New System.Drawing.Point(3, 264)
        Me.label1SIFRAOPISAPLACANJAPOREZ.Name = "label1SIFRAOPISAPLACANJAPOREZ"
        Me.label1SIFRAOPISAPLACANJAPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISAPLACANJAPOREZ.Text = "Šifra opisa plaćanja:"
        Me.textSIFRAOPISAPLACANJAPOREZ.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISAPLACANJAPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.SIFRAOPISAPLACANJAPOREZ"))
        Me.textSIFRAOPISAPLACANJAPOREZ.Location = New System.Drawing.Point(240, 264)
        Me.textSIFRAOPISAPLACANJAPOREZ.MaxLength = 2
        Me.textSIFRAOPISAPLACANJAPOREZ.Name = "textSIFRAOPISAPLACANJAPOREZ"
        Me.textSIFRAOPISAPLACANJAPOREZ.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISAPLACANJAPOREZ.TabIndex = 10
        Me.textSIFRAOPISAPLACANJAPOREZ.Tag = "SIFRAOPISAPLACANJAPOREZ"
        '
        'label1OPISPLACANJAPOREZ, textOPISPLACANJAPOREZ
        '
        Me.label1OPISPLACANJAPOREZ.Location = New System.Drawing.Point(3, 290)
        Me.label1OPISPLACANJAPOREZ.Name = "label1OPISPLACANJAPOREZ"
        Me.label1OPISPLACANJAPOREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJAPOREZ.Text = "Opis plaćanja:"
        Me.textOPISPLACANJAPOREZ.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJAPOREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.OPISPLACANJAPOREZ"))
        Me.textOPISPLACANJAPOREZ.Location = New System.Drawing.Point(240, 290)
        Me.textOPISPLACANJAPOREZ.MaxLength = 36
        Me.textOPISPLACANJAPOREZ.Name = "textOPISPLACANJAPOREZ"
        Me.textOPISPLACANJAPOREZ.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJAPOREZ.TabIndex = 11
        Me.textOPISPLACANJAPOREZ.Tag = "OPISPLACANJAPOREZ"
        '
        'label1VRIJEDIOD, datePickerVRIJEDIOD
        '
        Me.label1VRIJEDIOD.Location = New System.Drawing.Point(3, 316)
        Me.label1VRIJEDIOD.Name = "label1VRIJEDIOD"
        Me.label1VRIJEDIOD.Size = New System.Drawing.Size(230, 20)
        Me.label1VRIJEDIOD.Text = "Vrijedi od:"
        Me.datePickerVRIJEDIOD.ContextMenu = Me.contextMenu1
        Me.datePickerVRIJEDIOD.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.VRIJEDIOD"))
        Me.datePickerVRIJEDIOD.Location = New System.Drawing.Point(240, 316)
        Me.datePickerVRIJEDIOD.Nullable = True
        Me.datePickerVRIJEDIOD.Name = "datePickerVRIJEDIOD"
        Me.datePickerVRIJEDIOD.Size = New System.Drawing.Size(110, 21)
        Me.datePickerVRIJEDIOD.TabIndex = 12
        Me.datePickerVRIJEDIOD.Tag = "VRIJEDIOD"
        '
        'label1VRIJEDIDO, datePickerVRIJEDIDO
        '
        Me.label1VRIJEDIDO.Location = New System.Drawing.Point(3, 342)
        Me.label1VRIJEDIDO.Name = "label1VRIJEDIDO"
        Me.label1VRIJEDIDO.Size = New System.Drawing.Size(230, 20)
        Me.label1VRIJEDIDO.Text = "Vrijedi do:"
        Me.datePickerVRIJEDIDO.ContextMenu = Me.contextMenu1
        Me.datePickerVRIJEDIDO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsPOREZDataSet1, "POREZ.VRIJEDIDO"))
        Me.datePickerVRIJEDIDO.Location = New System.Drawing.Point(240, 342)
        Me.datePickerVRIJEDIDO.Nullable = True
        Me.datePickerVRIJEDIDO.Name = "datePickerVRIJEDIDO"
        Me.datePickerVRIJEDIDO.Size = New System.Drawing.Size(110, 21)
        Me.datePickerVRIJEDIDO.TabIndex = 13
        Me.datePickerVRIJEDIDO.Tag = "VRIJEDIDO"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1STOPAPOREZA)
        Me.Form_Fill_Panel.Controls.Add(Me.textSTOPAPOREZA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POREZMJESECNO)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOREZMJESECNO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MOPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textMOPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MZPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textMZPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PZPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textPZPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJPOREZ1)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJPOREZ1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJPOREZ2)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJPOREZ2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJAPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJAPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJAPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJAPOREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VRIJEDIOD)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerVRIJEDIOD)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VRIJEDIDO)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerVRIJEDIDO)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 376)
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
        Me.errorProvider1.DataMember = "POREZ"
        Me.errorProvider1.DataSource = Me.dsPOREZDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'POREZFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "POREZFormUserControl"
        Me.Size = New System.Drawing.Size(700, 376)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
