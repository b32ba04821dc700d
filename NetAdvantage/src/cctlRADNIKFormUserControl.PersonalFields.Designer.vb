Partial Public Class cctlRADNIKFormUserControl
	Inherits System.Windows.Forms.UserControl

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()

		Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonOPCINAOPCINARADAIDOPCINE")
		Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonOPCINAOPCINASTANOVANJAIDOPCINE")
		Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBANKEIDBANKE")
		'
		'label1OPCINARADAIDOPCINE
		'
		Me.label1OPCINARADAIDOPCINE.Name = "label1OPCINARADAIDOPCINE"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINARADAIDOPCINE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINARADAIDOPCINE, "")
		Me.errorProviderValidator1.SetRequired(Me.label1OPCINARADAIDOPCINE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINARADAIDOPCINE, "")
		Me.label1OPCINARADAIDOPCINE.Size = New System.Drawing.Size(152, 23)
		Me.label1OPCINARADAIDOPCINE.TabIndex = 1
		Me.label1OPCINARADAIDOPCINE.Tag = "labelOPCINARADAIDOPCINE"
		Me.label1OPCINARADAIDOPCINE.Text = "Općina rada:"
		'
		'textOPCINARADAIDOPCINE
		'
		Appearance160.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance160.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textOPCINARADAIDOPCINE.Appearance = Appearance160
		Me.textOPCINARADAIDOPCINE.BackColor = System.Drawing.SystemColors.ControlLightLight
		EditorButton4.Key = "editorButtonOPCINAOPCINARADAIDOPCINE"
		EditorButton4.Tag = "editorButtonOPCINAOPCINARADAIDOPCINE"
		EditorButton4.Text = "..."
		Me.textOPCINARADAIDOPCINE.ButtonsRight.Add(EditorButton4)
		Me.textOPCINARADAIDOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINARADAIDOPCINE"))
		Me.errorProviderValidator1.SetDisplayName(Me.textOPCINARADAIDOPCINE, "")
		Me.textOPCINARADAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textOPCINARADAIDOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textOPCINARADAIDOPCINE.Location = New System.Drawing.Point(160, 212)
		Me.textOPCINARADAIDOPCINE.MaxLength = 4
		Me.textOPCINARADAIDOPCINE.Name = "textOPCINARADAIDOPCINE"
		Me.errorProviderValidator1.SetRegularExpression(Me.textOPCINARADAIDOPCINE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOPCINARADAIDOPCINE, "")
		Me.errorProviderValidator1.SetRequired(Me.textOPCINARADAIDOPCINE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textOPCINARADAIDOPCINE, "")
		Me.textOPCINARADAIDOPCINE.Size = New System.Drawing.Size(68, 21)
		Me.textOPCINARADAIDOPCINE.TabIndex = 14
		Me.textOPCINARADAIDOPCINE.Tag = "OPCINARADAIDOPCINE"
		'
		'label1IME
		'
		Appearance130.ForeColor = System.Drawing.Color.Black
		Appearance130.TextVAlignAsString = "Middle"
		Me.label1IME.Appearance = Appearance130
		Me.label1IME.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1IME, "")
		Me.label1IME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1IME.Location = New System.Drawing.Point(436, 46)
		Me.label1IME.Name = "label1IME"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1IME, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IME, "")
		Me.errorProviderValidator1.SetRequired(Me.label1IME, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1IME, "")
		Me.label1IME.Size = New System.Drawing.Size(86, 23)
		Me.label1IME.TabIndex = 1
		Me.label1IME.Tag = "labelIME"
		Me.label1IME.Text = "Ime:"
		'
		'labelOPCINASTANOVANJANAZIVOPCINE
		'
		Appearance131.TextVAlignAsString = "Middle"
		Me.labelOPCINASTANOVANJANAZIVOPCINE.Appearance = Appearance131
		Me.labelOPCINASTANOVANJANAZIVOPCINE.BackColorInternal = System.Drawing.Color.Transparent
		Me.labelOPCINASTANOVANJANAZIVOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJANAZIVOPCINE"))
		Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
		Me.labelOPCINASTANOVANJANAZIVOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.labelOPCINASTANOVANJANAZIVOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
		Me.labelOPCINASTANOVANJANAZIVOPCINE.Location = New System.Drawing.Point(248, 188)
		Me.labelOPCINASTANOVANJANAZIVOPCINE.Name = "labelOPCINASTANOVANJANAZIVOPCINE"
		Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
		Me.errorProviderValidator1.SetRequired(Me.labelOPCINASTANOVANJANAZIVOPCINE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
		Me.labelOPCINASTANOVANJANAZIVOPCINE.Size = New System.Drawing.Size(306, 20)
		Me.labelOPCINASTANOVANJANAZIVOPCINE.TabIndex = 12
		Me.labelOPCINASTANOVANJANAZIVOPCINE.Tag = "OPCINASTANOVANJANAZIVOPCINE"
		'
		'label1OPCINASTANOVANJAPRIREZ
		'
		Appearance132.ForeColor = System.Drawing.Color.Black
		Appearance132.TextVAlignAsString = "Middle"
		Me.label1OPCINASTANOVANJAPRIREZ.Appearance = Appearance132
		Me.label1OPCINASTANOVANJAPRIREZ.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJAPRIREZ, "")
		Me.label1OPCINASTANOVANJAPRIREZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1OPCINASTANOVANJAPRIREZ.Location = New System.Drawing.Point(570, 186)
		Me.label1OPCINASTANOVANJAPRIREZ.Name = "label1OPCINASTANOVANJAPRIREZ"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJAPRIREZ, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJAPRIREZ, "")
		Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJAPRIREZ, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJAPRIREZ, "")
		Me.label1OPCINASTANOVANJAPRIREZ.Size = New System.Drawing.Size(135, 23)
		Me.label1OPCINASTANOVANJAPRIREZ.TabIndex = 1
		Me.label1OPCINASTANOVANJAPRIREZ.Tag = "labelOPCINASTANOVANJAPRIREZ"
		Me.label1OPCINASTANOVANJAPRIREZ.Text = "Prirez općine stanovanja:"
		'
		'labelOPCINARADANAZIVOPCINE
		'
		Appearance161.BackColor = System.Drawing.Color.Transparent
		Appearance161.TextVAlignAsString = "Middle"
		Me.labelOPCINARADANAZIVOPCINE.Appearance = Appearance161
		Me.labelOPCINARADANAZIVOPCINE.BackColorInternal = System.Drawing.Color.Transparent
		Me.labelOPCINARADANAZIVOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINARADANAZIVOPCINE"))
		Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINARADANAZIVOPCINE, "")
		Me.labelOPCINARADANAZIVOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.labelOPCINARADANAZIVOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
		Me.labelOPCINARADANAZIVOPCINE.Location = New System.Drawing.Point(252, 212)
		Me.labelOPCINARADANAZIVOPCINE.Name = "labelOPCINARADANAZIVOPCINE"
		Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINARADANAZIVOPCINE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINARADANAZIVOPCINE, "")
		Me.errorProviderValidator1.SetRequired(Me.labelOPCINARADANAZIVOPCINE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINARADANAZIVOPCINE, "")
		Me.labelOPCINARADANAZIVOPCINE.Size = New System.Drawing.Size(306, 20)
		Me.labelOPCINARADANAZIVOPCINE.TabIndex = 15
		Me.labelOPCINARADANAZIVOPCINE.Tag = "OPCINARADANAZIVOPCINE"
		'
		'LabelWithDivider2
		'
		Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider2, "")
		Me.LabelWithDivider2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelWithDivider2.ForeColor = System.Drawing.SystemColors.ActiveCaption
		Me.LabelWithDivider2.Location = New System.Drawing.Point(6, 6)
		Me.LabelWithDivider2.Name = "LabelWithDivider2"
		Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider2, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider2, "")
		Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider2, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider2, "")
		Me.LabelWithDivider2.Size = New System.Drawing.Size(772, 16)
		Me.LabelWithDivider2.TabIndex = 63
		Me.LabelWithDivider2.Text = "Opći podaci"
		'
		'label1AKTIVAN
		'
		Appearance162.ForeColor = System.Drawing.Color.Black
		Appearance162.TextVAlignAsString = "Middle"
		Me.label1AKTIVAN.Appearance = Appearance162
		Me.label1AKTIVAN.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1AKTIVAN, "")
		Me.label1AKTIVAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1AKTIVAN.Location = New System.Drawing.Point(274, 24)
		Me.label1AKTIVAN.Name = "label1AKTIVAN"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1AKTIVAN, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1AKTIVAN, "")
		Me.errorProviderValidator1.SetRequired(Me.label1AKTIVAN, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1AKTIVAN, "")
		Me.label1AKTIVAN.Size = New System.Drawing.Size(52, 23)
		Me.label1AKTIVAN.TabIndex = 1
		Me.label1AKTIVAN.Tag = "labelAKTIVAN"
		Me.label1AKTIVAN.Text = "Aktivan:"
		'
		'label1OPCINASTANOVANJAIDOPCINE
		'
		Appearance127.ForeColor = System.Drawing.Color.Black
		Appearance127.TextVAlignAsString = "Middle"
		Me.label1OPCINASTANOVANJAIDOPCINE.Appearance = Appearance127
		Me.label1OPCINASTANOVANJAIDOPCINE.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJAIDOPCINE, "")
		Me.label1OPCINASTANOVANJAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1OPCINASTANOVANJAIDOPCINE.Location = New System.Drawing.Point(6, 186)
		Me.label1OPCINASTANOVANJAIDOPCINE.Name = "label1OPCINASTANOVANJAIDOPCINE"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJAIDOPCINE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJAIDOPCINE, "")
		Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJAIDOPCINE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJAIDOPCINE, "")
		Me.label1OPCINASTANOVANJAIDOPCINE.Size = New System.Drawing.Size(152, 23)
		Me.label1OPCINASTANOVANJAIDOPCINE.TabIndex = 1
		Me.label1OPCINASTANOVANJAIDOPCINE.Tag = "labelOPCINASTANOVANJAIDOPCINE"
		Me.label1OPCINASTANOVANJAIDOPCINE.Text = "Općina stanovanja:"
		'
		'textOPCINASTANOVANJAIDOPCINE
		'
		Appearance128.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance128.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textOPCINASTANOVANJAIDOPCINE.Appearance = Appearance128
		Me.textOPCINASTANOVANJAIDOPCINE.BackColor = System.Drawing.SystemColors.ControlLightLight
		EditorButton5.Key = "editorButtonOPCINAOPCINASTANOVANJAIDOPCINE"
		EditorButton5.Tag = "editorButtonOPCINAOPCINASTANOVANJAIDOPCINE"
		EditorButton5.Text = "..."
		Me.textOPCINASTANOVANJAIDOPCINE.ButtonsRight.Add(EditorButton5)
		Me.textOPCINASTANOVANJAIDOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJAIDOPCINE"))
		Me.errorProviderValidator1.SetDisplayName(Me.textOPCINASTANOVANJAIDOPCINE, "")
		Me.textOPCINASTANOVANJAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textOPCINASTANOVANJAIDOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textOPCINASTANOVANJAIDOPCINE.Location = New System.Drawing.Point(160, 188)
		Me.textOPCINASTANOVANJAIDOPCINE.MaxLength = 4
		Me.textOPCINASTANOVANJAIDOPCINE.Name = "textOPCINASTANOVANJAIDOPCINE"
		Me.errorProviderValidator1.SetRegularExpression(Me.textOPCINASTANOVANJAIDOPCINE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOPCINASTANOVANJAIDOPCINE, "")
		Me.errorProviderValidator1.SetRequired(Me.textOPCINASTANOVANJAIDOPCINE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textOPCINASTANOVANJAIDOPCINE, "")
		Me.textOPCINASTANOVANJAIDOPCINE.Size = New System.Drawing.Size(68, 21)
		Me.textOPCINASTANOVANJAIDOPCINE.TabIndex = 11
		Me.textOPCINASTANOVANJAIDOPCINE.Tag = "OPCINASTANOVANJAIDOPCINE"
		'
		'checkAKTIVAN
		'
		Me.checkAKTIVAN.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.errorProviderValidator1.SetDisplayName(Me.checkAKTIVAN, "")
		Me.checkAKTIVAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.checkAKTIVAN.ForeColor = System.Drawing.Color.MidnightBlue
		Me.checkAKTIVAN.Location = New System.Drawing.Point(328, 28)
		Me.checkAKTIVAN.Name = "checkAKTIVAN"
		Me.errorProviderValidator1.SetRegularExpression(Me.checkAKTIVAN, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.checkAKTIVAN, "")
		Me.errorProviderValidator1.SetRequired(Me.checkAKTIVAN, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.checkAKTIVAN, "")
		Me.checkAKTIVAN.Size = New System.Drawing.Size(13, 13)
		Me.checkAKTIVAN.TabIndex = 1
		Me.checkAKTIVAN.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsRADNIKDataSet1, "RADNIK.AKTIVAN"))
		Me.checkAKTIVAN.Tag = "AKTIVAN"
		'
		'label1PREZIME
		'
		Appearance122.ForeColor = System.Drawing.Color.Black
		Appearance122.TextVAlignAsString = "Middle"
		Me.label1PREZIME.Appearance = Appearance122
		Me.label1PREZIME.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1PREZIME, "")
		Me.label1PREZIME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1PREZIME.Location = New System.Drawing.Point(6, 46)
		Me.label1PREZIME.Name = "label1PREZIME"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1PREZIME, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1PREZIME, "")
		Me.errorProviderValidator1.SetRequired(Me.label1PREZIME, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1PREZIME, "")
		Me.label1PREZIME.Size = New System.Drawing.Size(152, 23)
		Me.label1PREZIME.TabIndex = 1
		Me.label1PREZIME.Tag = "labelPREZIME"
		Me.label1PREZIME.Text = "Prezime:"
		'
		'textPREZIME
		'
		Appearance123.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance123.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textPREZIME.Appearance = Appearance123
		Me.textPREZIME.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.textPREZIME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.PREZIME"))
		Me.errorProviderValidator1.SetDisplayName(Me.textPREZIME, "")
		Me.textPREZIME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textPREZIME.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textPREZIME.Location = New System.Drawing.Point(160, 48)
		Me.textPREZIME.MaxLength = 50
		Me.textPREZIME.Name = "textPREZIME"
		Me.errorProviderValidator1.SetRegularExpression(Me.textPREZIME, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textPREZIME, "")
		Me.errorProviderValidator1.SetRequired(Me.textPREZIME, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textPREZIME, "")
		Me.textPREZIME.Size = New System.Drawing.Size(264, 21)
		Me.textPREZIME.TabIndex = 2
		Me.textPREZIME.Tag = "PREZIME"
		'
		'LabelWithDivider5
		'
		Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider5, "")
		Me.LabelWithDivider5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelWithDivider5.ForeColor = System.Drawing.SystemColors.ActiveCaption
		Me.LabelWithDivider5.Location = New System.Drawing.Point(6, 240)
		Me.LabelWithDivider5.Name = "LabelWithDivider5"
		Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider5, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider5, "")
		Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider5, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider5, "")
		Me.LabelWithDivider5.Size = New System.Drawing.Size(772, 16)
		Me.LabelWithDivider5.TabIndex = 66
		Me.LabelWithDivider5.Text = "Skupina poreza i doprinosa"
		'
		'textIME
		'
		Appearance129.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance129.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textIME.Appearance = Appearance129
		Me.textIME.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.textIME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.IME"))
		Me.errorProviderValidator1.SetDisplayName(Me.textIME, "")
		Me.textIME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textIME.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textIME.Location = New System.Drawing.Point(524, 48)
		Me.textIME.MaxLength = 50
		Me.textIME.Name = "textIME"
		Me.errorProviderValidator1.SetRegularExpression(Me.textIME, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIME, "")
		Me.errorProviderValidator1.SetRequired(Me.textIME, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textIME, "")
		Me.textIME.Size = New System.Drawing.Size(250, 21)
		Me.textIME.TabIndex = 3
		Me.textIME.Tag = "IME"
		'
		'label1JMBG
		'
		Appearance124.ForeColor = System.Drawing.Color.Black
		Appearance124.TextVAlignAsString = "Middle"
		Me.label1JMBG.Appearance = Appearance124
		Me.label1JMBG.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1JMBG, "")
		Me.label1JMBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1JMBG.Location = New System.Drawing.Point(6, 70)
		Me.label1JMBG.Name = "label1JMBG"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1JMBG, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1JMBG, "")
		Me.errorProviderValidator1.SetRequired(Me.label1JMBG, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1JMBG, "")
		Me.label1JMBG.Size = New System.Drawing.Size(152, 23)
		Me.label1JMBG.TabIndex = 1
		Me.label1JMBG.Tag = "labelJMBG"
		Me.label1JMBG.Text = "JMBG:"
		'
		'textJMBG
		'
		Appearance125.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance125.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textJMBG.Appearance = Appearance125
		Me.textJMBG.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.textJMBG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.JMBG"))
		Me.errorProviderValidator1.SetDisplayName(Me.textJMBG, "")
		Me.textJMBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textJMBG.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textJMBG.Location = New System.Drawing.Point(160, 72)
		Me.textJMBG.MaxLength = 13
		Me.textJMBG.Name = "textJMBG"
		Me.errorProviderValidator1.SetRegularExpression(Me.textJMBG, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textJMBG, "")
		Me.errorProviderValidator1.SetRequired(Me.textJMBG, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textJMBG, "")
		Me.textJMBG.Size = New System.Drawing.Size(108, 21)
		Me.textJMBG.TabIndex = 4
		Me.textJMBG.Tag = "JMBG"
		'
		'labelOPCINASTANOVANJAPRIREZ
		'
		Appearance126.TextVAlignAsString = "Middle"
		Me.labelOPCINASTANOVANJAPRIREZ.Appearance = Appearance126
		Me.labelOPCINASTANOVANJAPRIREZ.BackColorInternal = System.Drawing.Color.Transparent
		Me.labelOPCINASTANOVANJAPRIREZ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJAPRIREZ"))
		Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINASTANOVANJAPRIREZ, "")
		Me.labelOPCINASTANOVANJAPRIREZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.labelOPCINASTANOVANJAPRIREZ.ForeColor = System.Drawing.Color.MidnightBlue
		Me.labelOPCINASTANOVANJAPRIREZ.Location = New System.Drawing.Point(710, 188)
		Me.labelOPCINASTANOVANJAPRIREZ.Name = "labelOPCINASTANOVANJAPRIREZ"
		Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINASTANOVANJAPRIREZ, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINASTANOVANJAPRIREZ, "")
		Me.errorProviderValidator1.SetRequired(Me.labelOPCINASTANOVANJAPRIREZ, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINASTANOVANJAPRIREZ, "")
		Me.labelOPCINASTANOVANJAPRIREZ.Size = New System.Drawing.Size(64, 20)
		Me.labelOPCINASTANOVANJAPRIREZ.TabIndex = 13
		Me.labelOPCINASTANOVANJAPRIREZ.Tag = "OPCINASTANOVANJAPRIREZ"
		'
		'label1DATUMRODJENJA
		'
		Appearance121.ForeColor = System.Drawing.Color.Black
		Appearance121.TextVAlignAsString = "Middle"
		Me.label1DATUMRODJENJA.Appearance = Appearance121
		Me.label1DATUMRODJENJA.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1DATUMRODJENJA, "")
		Me.label1DATUMRODJENJA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1DATUMRODJENJA.Location = New System.Drawing.Point(436, 70)
		Me.label1DATUMRODJENJA.Name = "label1DATUMRODJENJA"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1DATUMRODJENJA, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DATUMRODJENJA, "")
		Me.errorProviderValidator1.SetRequired(Me.label1DATUMRODJENJA, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1DATUMRODJENJA, "")
		Me.label1DATUMRODJENJA.Size = New System.Drawing.Size(86, 23)
		Me.label1DATUMRODJENJA.TabIndex = 1
		Me.label1DATUMRODJENJA.Tag = "labelDATUMRODJENJA"
		Me.label1DATUMRODJENJA.Text = "Datum rođenja:"
		'
		'datePickerDATUMRODJENJA
		'
		Appearance135.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance135.ForeColor = System.Drawing.Color.MidnightBlue
		Me.datePickerDATUMRODJENJA.Appearance = Appearance135
		Me.datePickerDATUMRODJENJA.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.errorProviderValidator1.SetDisplayName(Me.datePickerDATUMRODJENJA, "")
		Me.datePickerDATUMRODJENJA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.datePickerDATUMRODJENJA.ForeColor = System.Drawing.Color.MidnightBlue
		Me.datePickerDATUMRODJENJA.Location = New System.Drawing.Point(524, 72)
		Me.datePickerDATUMRODJENJA.Name = "datePickerDATUMRODJENJA"
		Me.errorProviderValidator1.SetRegularExpression(Me.datePickerDATUMRODJENJA, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.datePickerDATUMRODJENJA, "")
		Me.errorProviderValidator1.SetRequired(Me.datePickerDATUMRODJENJA, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.datePickerDATUMRODJENJA, "")
		Me.datePickerDATUMRODJENJA.Size = New System.Drawing.Size(100, 21)
		Me.datePickerDATUMRODJENJA.TabIndex = 6
		Me.datePickerDATUMRODJENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DATUMRODJENJA"))
		Me.datePickerDATUMRODJENJA.Tag = "DATUMRODJENJA"
		'
		'label1SPOL
		'
		Appearance136.ForeColor = System.Drawing.Color.Black
		Appearance136.TextVAlignAsString = "Middle"
		Me.label1SPOL.Appearance = Appearance136
		Me.label1SPOL.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1SPOL, "")
		Me.label1SPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1SPOL.Location = New System.Drawing.Point(710, 70)
		Me.label1SPOL.Name = "label1SPOL"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1SPOL, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1SPOL, "")
		Me.errorProviderValidator1.SetRequired(Me.label1SPOL, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1SPOL, "")
		Me.label1SPOL.Size = New System.Drawing.Size(40, 23)
		Me.label1SPOL.TabIndex = 1
		Me.label1SPOL.Tag = "labelSPOL"
		Me.label1SPOL.Text = "Spol:"
		'
		'textSPOL
		'
		Appearance120.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance120.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textSPOL.Appearance = Appearance120
		Me.textSPOL.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.textSPOL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.SPOL"))
		Me.errorProviderValidator1.SetDisplayName(Me.textSPOL, "")
		Me.textSPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textSPOL.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textSPOL.Location = New System.Drawing.Point(752, 72)
		Me.textSPOL.MaxLength = 1
		Me.textSPOL.Name = "textSPOL"
		Me.errorProviderValidator1.SetRegularExpression(Me.textSPOL, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textSPOL, "")
		Me.errorProviderValidator1.SetRequired(Me.textSPOL, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textSPOL, "")
		Me.textSPOL.Size = New System.Drawing.Size(22, 21)
		Me.textSPOL.TabIndex = 7
		Me.textSPOL.Tag = "SPOL"
		'
		'LabelWithDivider3
		'
		Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider3, "")
		Me.LabelWithDivider3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelWithDivider3.ForeColor = System.Drawing.SystemColors.ActiveCaption
		Me.LabelWithDivider3.Location = New System.Drawing.Point(6, 100)
		Me.LabelWithDivider3.Name = "LabelWithDivider3"
		Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider3, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider3, "")
		Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider3, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider3, "")
		Me.LabelWithDivider3.Size = New System.Drawing.Size(772, 16)
		Me.LabelWithDivider3.TabIndex = 64
		Me.LabelWithDivider3.Text = "Adresa stanovanja"
		'
		'label1ulica
		'
		Appearance137.ForeColor = System.Drawing.Color.Black
		Appearance137.TextVAlignAsString = "Middle"
		Me.label1ulica.Appearance = Appearance137
		Me.label1ulica.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1ulica, "")
		Me.label1ulica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1ulica.Location = New System.Drawing.Point(6, 116)
		Me.label1ulica.Name = "label1ulica"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1ulica, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1ulica, "")
		Me.errorProviderValidator1.SetRequired(Me.label1ulica, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1ulica, "")
		Me.label1ulica.Size = New System.Drawing.Size(152, 23)
		Me.label1ulica.TabIndex = 1
		Me.label1ulica.Tag = "labelulica"
		Me.label1ulica.Text = "Ulica:"
		'
		'label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA
		'
		Appearance141.ForeColor = System.Drawing.Color.Black
		Appearance141.TextVAlignAsString = "Middle"
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Appearance = Appearance141
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(6, 256)
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Name = "label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
		Me.errorProviderValidator1.SetRequired(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, "")
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(152, 23)
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.TabIndex = 1
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Tag = "labelRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
		Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text = "Skupina poreza i doprinosa:"
		'
		'textulica
		'
		Appearance133.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance133.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textulica.Appearance = Appearance133
		Me.textulica.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.textulica.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.ulica"))
		Me.errorProviderValidator1.SetDisplayName(Me.textulica, "")
		Me.textulica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textulica.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textulica.Location = New System.Drawing.Point(160, 118)
		Me.textulica.MaxLength = 50
		Me.textulica.Name = "textulica"
		Me.errorProviderValidator1.SetRegularExpression(Me.textulica, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textulica, "")
		Me.errorProviderValidator1.SetRequired(Me.textulica, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textulica, "")
		Me.textulica.Size = New System.Drawing.Size(440, 21)
		Me.textulica.TabIndex = 8
		Me.textulica.Tag = "ulica"
		'
		'labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA
		'
		Appearance139.TextVAlignAsString = "Middle"
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Appearance = Appearance139
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"))
		Me.errorProviderValidator1.SetDisplayName(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, "")
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(248, 258)
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Name = "labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
		Me.errorProviderValidator1.SetRegularExpression(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, "")
		Me.errorProviderValidator1.SetRequired(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, "")
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(526, 20)
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.TabIndex = 17
		Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Tag = "RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
		'
		'label1kucnibroj
		'
		Appearance142.ForeColor = System.Drawing.Color.Black
		Appearance142.TextVAlignAsString = "Middle"
		Me.label1kucnibroj.Appearance = Appearance142
		Me.label1kucnibroj.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1kucnibroj, "")
		Me.label1kucnibroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1kucnibroj.Location = New System.Drawing.Point(614, 116)
		Me.label1kucnibroj.Name = "label1kucnibroj"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1kucnibroj, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1kucnibroj, "")
		Me.errorProviderValidator1.SetRequired(Me.label1kucnibroj, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1kucnibroj, "")
		Me.label1kucnibroj.Size = New System.Drawing.Size(68, 23)
		Me.label1kucnibroj.TabIndex = 1
		Me.label1kucnibroj.Tag = "labelkucnibroj"
		Me.label1kucnibroj.Text = "Kućni broj:"
		'
		'textkucnibroj
		'
		Appearance143.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance143.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textkucnibroj.Appearance = Appearance143
		Me.textkucnibroj.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.textkucnibroj.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.kucnibroj"))
		Me.errorProviderValidator1.SetDisplayName(Me.textkucnibroj, "")
		Me.textkucnibroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.textkucnibroj.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textkucnibroj.Location = New System.Drawing.Point(684, 118)
		Me.textkucnibroj.MaxLength = 10
		Me.textkucnibroj.Name = "textkucnibroj"
		Me.errorProviderValidator1.SetRegularExpression(Me.textkucnibroj, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textkucnibroj, "")
		Me.errorProviderValidator1.SetRequired(Me.textkucnibroj, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.textkucnibroj, "")
		Me.textkucnibroj.Size = New System.Drawing.Size(90, 21)
		Me.textkucnibroj.TabIndex = 9
		Me.textkucnibroj.Tag = "kucnibroj"
		'
		'label1IDBANKE
		'
		Appearance144.ForeColor = System.Drawing.Color.Black
		Appearance144.TextVAlignAsString = "Middle"
		Me.label1IDBANKE.Appearance = Appearance144
		Me.label1IDBANKE.BackColorInternal = System.Drawing.Color.Transparent
		Me.errorProviderValidator1.SetDisplayName(Me.label1IDBANKE, "")
		Me.label1IDBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.label1IDBANKE.Location = New System.Drawing.Point(6, 302)
		Me.label1IDBANKE.Name = "label1IDBANKE"
		Me.errorProviderValidator1.SetRegularExpression(Me.label1IDBANKE, "")
		Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDBANKE, "")
		Me.errorProviderValidator1.SetRequired(Me.label1IDBANKE, False)
		Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDBANKE, "")
		Me.label1IDBANKE.Size = New System.Drawing.Size(152, 23)
		Me.label1IDBANKE.TabIndex = 1
		Me.label1IDBANKE.Tag = "labelIDBANKE"
		Me.label1IDBANKE.Text = "Banka:"
		'
		'textIDBANKE
		'
		Appearance145.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance145.ForeColor = System.Drawing.Color.MidnightBlue
		Me.textIDBANKE.Appearance = Appearance145
		Me.textIDBANKE.BackColor = System.Drawing.SystemColors.ControlLightLight
		EditorButton6.Key = "editorButtonBANKEIDBANKE"
		EditorButton6.Tag = "editorButtonBANKEIDBANKE"
		EditorButton6.Text = "..."
		Me.textIDBANKE.ButtonsRight.Add(EditorButton6)

	End Sub

End Class
