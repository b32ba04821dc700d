Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim editorButtonOPCINAOPCINARADAIDOPCINE As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonOPCINAOPCINARADAIDOPCINE")
        Dim appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim editorButtonOPCINAOPCINASTANOVANJAIDOPCINE As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonOPCINAOPCINASTANOVANJAIDOPCINE")
        Dim appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'label1mjesto
        '
        Dim gridBagConstraint63 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint63.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint63.Insets.Bottom = 1
        gridBagConstraint63.Insets.Left = 3
        gridBagConstraint63.Insets.Right = 5
        gridBagConstraint63.Insets.Top = 1
        gridBagConstraint63.OriginX = 0
        gridBagConstraint63.OriginY = 8
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1mjesto, gridBagConstraint63)
        Me.label1mjesto.Location = New System.Drawing.Point(3, 202)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1mjesto, New System.Drawing.Size(263, 23))
        Me.label1mjesto.Name = "label1mjesto"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1mjesto, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1mjesto, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1mjesto, "")
        Me.errorProviderValidator1.SetRequired(Me.label1mjesto, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1mjesto, "")
        Me.label1mjesto.Size = New System.Drawing.Size(263, 23)
        Me.label1mjesto.TabIndex = 1
        Me.label1mjesto.Tag = "labelmjesto"
        Me.label1mjesto.Text = "Mjesto:"
        '
        'textmjesto
        '
        appearance200.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance200.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textmjesto.Appearance = appearance200
        Me.textmjesto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textmjesto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.mjesto"))
        Me.errorProviderValidator1.SetDisplayName(Me.textmjesto, "")
        Me.textmjesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textmjesto.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint64 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint64.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint64.Insets.Bottom = 1
        gridBagConstraint64.Insets.Right = 3
        gridBagConstraint64.Insets.Top = 1
        gridBagConstraint64.OriginX = 1
        gridBagConstraint64.OriginY = 8
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textmjesto, gridBagConstraint64)
        Me.textmjesto.Location = New System.Drawing.Point(271, 202)
        Me.textmjesto.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textmjesto, New System.Drawing.Size(505, 20))
        Me.textmjesto.Name = "textmjesto"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textmjesto, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textmjesto, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textmjesto, "")
        Me.errorProviderValidator1.SetRequired(Me.textmjesto, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textmjesto, "")
        Me.textmjesto.Size = New System.Drawing.Size(505, 21)
        Me.textmjesto.TabIndex = 8
        Me.textmjesto.Tag = "mjesto"
        '
        'label1kucnibroj
        '
        appearance202.ForeColor = System.Drawing.Color.Black
        appearance202.TextVAlignAsString = "Middle"
        Me.label1kucnibroj.Appearance = appearance202
        Me.label1kucnibroj.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1kucnibroj, "")
        Me.label1kucnibroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint65 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint65.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint65.Insets.Bottom = 1
        gridBagConstraint65.Insets.Left = 3
        gridBagConstraint65.Insets.Right = 5
        gridBagConstraint65.Insets.Top = 1
        gridBagConstraint65.OriginX = 0
        gridBagConstraint65.OriginY = 9
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1kucnibroj, gridBagConstraint65)
        Me.label1kucnibroj.Location = New System.Drawing.Point(3, 227)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1kucnibroj, New System.Drawing.Size(263, 23))
        Me.label1kucnibroj.Name = "label1kucnibroj"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1kucnibroj, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1kucnibroj, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1kucnibroj, "")
        Me.errorProviderValidator1.SetRequired(Me.label1kucnibroj, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1kucnibroj, "")
        Me.label1kucnibroj.Size = New System.Drawing.Size(263, 23)
        Me.label1kucnibroj.TabIndex = 1
        Me.label1kucnibroj.Tag = "labelkucnibroj"
        Me.label1kucnibroj.Text = "Kućni broj:"
        '
        'textkucnibroj
        '
        appearance204.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance204.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textkucnibroj.Appearance = appearance204
        Me.textkucnibroj.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textkucnibroj.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.kucnibroj"))
        Me.errorProviderValidator1.SetDisplayName(Me.textkucnibroj, "")
        Me.textkucnibroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textkucnibroj.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint66 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint66.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint66.Insets.Bottom = 1
        gridBagConstraint66.Insets.Right = 3
        gridBagConstraint66.Insets.Top = 1
        gridBagConstraint66.OriginX = 1
        gridBagConstraint66.OriginY = 9
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textkucnibroj, gridBagConstraint66)
        Me.textkucnibroj.Location = New System.Drawing.Point(271, 227)
        Me.textkucnibroj.MaxLength = 10
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textkucnibroj, New System.Drawing.Size(90, 20))
        Me.textkucnibroj.Name = "textkucnibroj"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textkucnibroj, New System.Drawing.Size(90, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textkucnibroj, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textkucnibroj, "")
        Me.errorProviderValidator1.SetRequired(Me.textkucnibroj, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textkucnibroj, "")
        Me.textkucnibroj.Size = New System.Drawing.Size(90, 21)
        Me.textkucnibroj.TabIndex = 9
        Me.textkucnibroj.Tag = "kucnibroj"
        '
        'label1OPCINARADAIDOPCINE
        '
        appearance206.ForeColor = System.Drawing.Color.Black
        appearance206.TextVAlignAsString = "Middle"
        Me.label1OPCINARADAIDOPCINE.Appearance = appearance206
        Me.label1OPCINARADAIDOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINARADAIDOPCINE, "")
        Me.label1OPCINARADAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint67 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint67.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint67.Insets.Bottom = 1
        gridBagConstraint67.Insets.Left = 3
        gridBagConstraint67.Insets.Right = 5
        gridBagConstraint67.Insets.Top = 1
        gridBagConstraint67.OriginX = 0
        gridBagConstraint67.OriginY = 10
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINARADAIDOPCINE, gridBagConstraint67)
        Me.label1OPCINARADAIDOPCINE.Location = New System.Drawing.Point(3, 252)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINARADAIDOPCINE, New System.Drawing.Size(263, 23))
        Me.label1OPCINARADAIDOPCINE.Name = "label1OPCINARADAIDOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINARADAIDOPCINE, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINARADAIDOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINARADAIDOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINARADAIDOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINARADAIDOPCINE, "")
        Me.label1OPCINARADAIDOPCINE.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINARADAIDOPCINE.TabIndex = 1
        Me.label1OPCINARADAIDOPCINE.Tag = "labelOPCINARADAIDOPCINE"
        Me.label1OPCINARADAIDOPCINE.Text = "Šifra općine rada:"
        '
        'textOPCINARADAIDOPCINE
        '
        appearance208.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance208.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOPCINARADAIDOPCINE.Appearance = appearance208
        Me.textOPCINARADAIDOPCINE.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonOPCINAOPCINARADAIDOPCINE.Key = "editorButtonOPCINAOPCINARADAIDOPCINE"
        editorButtonOPCINAOPCINARADAIDOPCINE.Tag = "editorButtonOPCINAOPCINARADAIDOPCINE"
        editorButtonOPCINAOPCINARADAIDOPCINE.Text = "..."
        Me.textOPCINARADAIDOPCINE.ButtonsRight.Add(editorButtonOPCINAOPCINARADAIDOPCINE)
        Me.textOPCINARADAIDOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINARADAIDOPCINE"))
        Me.errorProviderValidator1.SetDisplayName(Me.textOPCINARADAIDOPCINE, "")
        Me.textOPCINARADAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textOPCINARADAIDOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint68 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint68.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint68.Insets.Bottom = 1
        gridBagConstraint68.Insets.Right = 3
        gridBagConstraint68.Insets.Top = 1
        gridBagConstraint68.OriginX = 1
        gridBagConstraint68.OriginY = 10
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textOPCINARADAIDOPCINE, gridBagConstraint68)
        Me.textOPCINARADAIDOPCINE.Location = New System.Drawing.Point(271, 252)
        Me.textOPCINARADAIDOPCINE.MaxLength = 4
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textOPCINARADAIDOPCINE, New System.Drawing.Size(83, 20))
        Me.textOPCINARADAIDOPCINE.Name = "textOPCINARADAIDOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textOPCINARADAIDOPCINE, New System.Drawing.Size(83, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textOPCINARADAIDOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOPCINARADAIDOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.textOPCINARADAIDOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textOPCINARADAIDOPCINE, "")
        Me.textOPCINARADAIDOPCINE.Size = New System.Drawing.Size(83, 21)
        Me.textOPCINARADAIDOPCINE.TabIndex = 10
        Me.textOPCINARADAIDOPCINE.Tag = "OPCINARADAIDOPCINE"
        '
        'label1OPCINARADANAZIVOPCINE
        '
        appearance210.ForeColor = System.Drawing.Color.Black
        appearance210.TextVAlignAsString = "Middle"
        Me.label1OPCINARADANAZIVOPCINE.Appearance = appearance210
        Me.label1OPCINARADANAZIVOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINARADANAZIVOPCINE, "")
        Me.label1OPCINARADANAZIVOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint69 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint69.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint69.Insets.Bottom = 1
        gridBagConstraint69.Insets.Left = 3
        gridBagConstraint69.Insets.Right = 5
        gridBagConstraint69.Insets.Top = 1
        gridBagConstraint69.OriginX = 0
        gridBagConstraint69.OriginY = 11
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINARADANAZIVOPCINE, gridBagConstraint69)
        Me.label1OPCINARADANAZIVOPCINE.Location = New System.Drawing.Point(3, 277)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINARADANAZIVOPCINE, New System.Drawing.Size(263, 23))
        Me.label1OPCINARADANAZIVOPCINE.Name = "label1OPCINARADANAZIVOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINARADANAZIVOPCINE, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINARADANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINARADANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINARADANAZIVOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINARADANAZIVOPCINE, "")
        Me.label1OPCINARADANAZIVOPCINE.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINARADANAZIVOPCINE.TabIndex = 1
        Me.label1OPCINARADANAZIVOPCINE.Tag = "labelOPCINARADANAZIVOPCINE"
        Me.label1OPCINARADANAZIVOPCINE.Text = "Naziv općine rada:"
        '
        'labelOPCINARADANAZIVOPCINE
        '
        appearance212.TextVAlignAsString = "Middle"
        Me.labelOPCINARADANAZIVOPCINE.Appearance = appearance212
        Me.labelOPCINARADANAZIVOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelOPCINARADANAZIVOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINARADANAZIVOPCINE"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINARADANAZIVOPCINE, "")
        Me.labelOPCINARADANAZIVOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelOPCINARADANAZIVOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint70 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint70.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint70.Insets.Bottom = 1
        gridBagConstraint70.Insets.Right = 3
        gridBagConstraint70.Insets.Top = 1
        gridBagConstraint70.OriginX = 1
        gridBagConstraint70.OriginY = 11
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelOPCINARADANAZIVOPCINE, gridBagConstraint70)
        Me.labelOPCINARADANAZIVOPCINE.Location = New System.Drawing.Point(271, 277)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelOPCINARADANAZIVOPCINE, New System.Drawing.Size(505, 20))
        Me.labelOPCINARADANAZIVOPCINE.Name = "labelOPCINARADANAZIVOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelOPCINARADANAZIVOPCINE, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINARADANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINARADANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.labelOPCINARADANAZIVOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINARADANAZIVOPCINE, "")
        Me.labelOPCINARADANAZIVOPCINE.Size = New System.Drawing.Size(505, 20)
        Me.labelOPCINARADANAZIVOPCINE.TabIndex = 11
        Me.labelOPCINARADANAZIVOPCINE.Tag = "OPCINARADANAZIVOPCINE"
        '
        'label1OPCINASTANOVANJAIDOPCINE
        '
        appearance214.ForeColor = System.Drawing.Color.Black
        appearance214.TextVAlignAsString = "Middle"
        Me.label1OPCINASTANOVANJAIDOPCINE.Appearance = appearance214
        Me.label1OPCINASTANOVANJAIDOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJAIDOPCINE, "")
        Me.label1OPCINASTANOVANJAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint71 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint71.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint71.Insets.Bottom = 1
        gridBagConstraint71.Insets.Left = 3
        gridBagConstraint71.Insets.Right = 5
        gridBagConstraint71.Insets.Top = 1
        gridBagConstraint71.OriginX = 0
        gridBagConstraint71.OriginY = 12
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINASTANOVANJAIDOPCINE, gridBagConstraint71)
        Me.label1OPCINASTANOVANJAIDOPCINE.Location = New System.Drawing.Point(3, 302)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINASTANOVANJAIDOPCINE, New System.Drawing.Size(263, 23))
        Me.label1OPCINASTANOVANJAIDOPCINE.Name = "label1OPCINASTANOVANJAIDOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINASTANOVANJAIDOPCINE, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJAIDOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJAIDOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJAIDOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJAIDOPCINE, "")
        Me.label1OPCINASTANOVANJAIDOPCINE.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINASTANOVANJAIDOPCINE.TabIndex = 1
        Me.label1OPCINASTANOVANJAIDOPCINE.Tag = "labelOPCINASTANOVANJAIDOPCINE"
        Me.label1OPCINASTANOVANJAIDOPCINE.Text = "Šifra općine stanovanja:"
        '
        'textOPCINASTANOVANJAIDOPCINE
        '
        appearance216.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance216.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOPCINASTANOVANJAIDOPCINE.Appearance = appearance216
        Me.textOPCINASTANOVANJAIDOPCINE.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonOPCINAOPCINASTANOVANJAIDOPCINE.Key = "editorButtonOPCINAOPCINASTANOVANJAIDOPCINE"
        editorButtonOPCINAOPCINASTANOVANJAIDOPCINE.Tag = "editorButtonOPCINAOPCINASTANOVANJAIDOPCINE"
        editorButtonOPCINAOPCINASTANOVANJAIDOPCINE.Text = "..."
        Me.textOPCINASTANOVANJAIDOPCINE.ButtonsRight.Add(editorButtonOPCINAOPCINASTANOVANJAIDOPCINE)
        Me.textOPCINASTANOVANJAIDOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJAIDOPCINE"))
        Me.errorProviderValidator1.SetDisplayName(Me.textOPCINASTANOVANJAIDOPCINE, "")
        Me.textOPCINASTANOVANJAIDOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textOPCINASTANOVANJAIDOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint72 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint72.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint72.Insets.Bottom = 1
        gridBagConstraint72.Insets.Right = 3
        gridBagConstraint72.Insets.Top = 1
        gridBagConstraint72.OriginX = 1
        gridBagConstraint72.OriginY = 12
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textOPCINASTANOVANJAIDOPCINE, gridBagConstraint72)
        Me.textOPCINASTANOVANJAIDOPCINE.Location = New System.Drawing.Point(271, 302)
        Me.textOPCINASTANOVANJAIDOPCINE.MaxLength = 4
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textOPCINASTANOVANJAIDOPCINE, New System.Drawing.Size(83, 20))
        Me.textOPCINASTANOVANJAIDOPCINE.Name = "textOPCINASTANOVANJAIDOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textOPCINASTANOVANJAIDOPCINE, New System.Drawing.Size(83, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textOPCINASTANOVANJAIDOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOPCINASTANOVANJAIDOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.textOPCINASTANOVANJAIDOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textOPCINASTANOVANJAIDOPCINE, "")
        Me.textOPCINASTANOVANJAIDOPCINE.Size = New System.Drawing.Size(83, 21)
        Me.textOPCINASTANOVANJAIDOPCINE.TabIndex = 12
        Me.textOPCINASTANOVANJAIDOPCINE.Tag = "OPCINASTANOVANJAIDOPCINE"
        '
        'label1OPCINASTANOVANJANAZIVOPCINE
        '
        appearance218.ForeColor = System.Drawing.Color.Black
        appearance218.TextVAlignAsString = "Middle"
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Appearance = appearance218
        Me.label1OPCINASTANOVANJANAZIVOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJANAZIVOPCINE, "")
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint73 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint73.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint73.Insets.Bottom = 1
        gridBagConstraint73.Insets.Left = 3
        gridBagConstraint73.Insets.Right = 5
        gridBagConstraint73.Insets.Top = 1
        gridBagConstraint73.OriginX = 0
        gridBagConstraint73.OriginY = 13
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINASTANOVANJANAZIVOPCINE, gridBagConstraint73)
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Location = New System.Drawing.Point(3, 327)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINASTANOVANJANAZIVOPCINE, New System.Drawing.Size(263, 23))
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Name = "label1OPCINASTANOVANJANAZIVOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINASTANOVANJANAZIVOPCINE, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJANAZIVOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJANAZIVOPCINE, "")
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINASTANOVANJANAZIVOPCINE.TabIndex = 1
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Tag = "labelOPCINASTANOVANJANAZIVOPCINE"
        Me.label1OPCINASTANOVANJANAZIVOPCINE.Text = "Naziv općine stanovanja:"
        '
        'labelOPCINASTANOVANJANAZIVOPCINE
        '
        appearance220.TextVAlignAsString = "Middle"
        Me.labelOPCINASTANOVANJANAZIVOPCINE.Appearance = appearance220
        Me.labelOPCINASTANOVANJANAZIVOPCINE.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelOPCINASTANOVANJANAZIVOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJANAZIVOPCINE"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
        Me.labelOPCINASTANOVANJANAZIVOPCINE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelOPCINASTANOVANJANAZIVOPCINE.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint74 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint74.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint74.Insets.Bottom = 1
        gridBagConstraint74.Insets.Right = 3
        gridBagConstraint74.Insets.Top = 1
        gridBagConstraint74.OriginX = 1
        gridBagConstraint74.OriginY = 13
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelOPCINASTANOVANJANAZIVOPCINE, gridBagConstraint74)
        Me.labelOPCINASTANOVANJANAZIVOPCINE.Location = New System.Drawing.Point(271, 327)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelOPCINASTANOVANJANAZIVOPCINE, New System.Drawing.Size(505, 20))
        Me.labelOPCINASTANOVANJANAZIVOPCINE.Name = "labelOPCINASTANOVANJANAZIVOPCINE"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelOPCINASTANOVANJANAZIVOPCINE, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
        Me.errorProviderValidator1.SetRequired(Me.labelOPCINASTANOVANJANAZIVOPCINE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINASTANOVANJANAZIVOPCINE, "")
        Me.labelOPCINASTANOVANJANAZIVOPCINE.Size = New System.Drawing.Size(505, 20)
        Me.labelOPCINASTANOVANJANAZIVOPCINE.TabIndex = 13
        Me.labelOPCINASTANOVANJANAZIVOPCINE.Tag = "OPCINASTANOVANJANAZIVOPCINE"
        '
        'label1OPCINASTANOVANJAPRIREZ
        '
        appearance222.ForeColor = System.Drawing.Color.Black
        appearance222.TextVAlignAsString = "Middle"
        Me.label1OPCINASTANOVANJAPRIREZ.Appearance = appearance222
        Me.label1OPCINASTANOVANJAPRIREZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJAPRIREZ, "")
        Me.label1OPCINASTANOVANJAPRIREZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint75 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint75.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint75.Insets.Bottom = 1
        gridBagConstraint75.Insets.Left = 3
        gridBagConstraint75.Insets.Right = 5
        gridBagConstraint75.Insets.Top = 1
        gridBagConstraint75.OriginX = 0
        gridBagConstraint75.OriginY = 14
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINASTANOVANJAPRIREZ, gridBagConstraint75)
        Me.label1OPCINASTANOVANJAPRIREZ.Location = New System.Drawing.Point(3, 352)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINASTANOVANJAPRIREZ, New System.Drawing.Size(263, 23))
        Me.label1OPCINASTANOVANJAPRIREZ.Name = "label1OPCINASTANOVANJAPRIREZ"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINASTANOVANJAPRIREZ, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJAPRIREZ, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJAPRIREZ, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJAPRIREZ, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJAPRIREZ, "")
        Me.label1OPCINASTANOVANJAPRIREZ.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINASTANOVANJAPRIREZ.TabIndex = 1
        Me.label1OPCINASTANOVANJAPRIREZ.Tag = "labelOPCINASTANOVANJAPRIREZ"
        Me.label1OPCINASTANOVANJAPRIREZ.Text = "Prirez općine stanovanja:"
        '
        'labelOPCINASTANOVANJAPRIREZ
        '
        appearance224.TextVAlignAsString = "Middle"
        Me.labelOPCINASTANOVANJAPRIREZ.Appearance = appearance224
        Me.labelOPCINASTANOVANJAPRIREZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelOPCINASTANOVANJAPRIREZ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJAPRIREZ"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINASTANOVANJAPRIREZ, "")
        Me.labelOPCINASTANOVANJAPRIREZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelOPCINASTANOVANJAPRIREZ.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint76 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint76.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint76.Insets.Bottom = 1
        gridBagConstraint76.Insets.Right = 3
        gridBagConstraint76.Insets.Top = 1
        gridBagConstraint76.OriginX = 1
        gridBagConstraint76.OriginY = 14
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelOPCINASTANOVANJAPRIREZ, gridBagConstraint76)
        Me.labelOPCINASTANOVANJAPRIREZ.Location = New System.Drawing.Point(271, 352)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelOPCINASTANOVANJAPRIREZ, New System.Drawing.Size(101, 20))
        Me.labelOPCINASTANOVANJAPRIREZ.Name = "labelOPCINASTANOVANJAPRIREZ"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelOPCINASTANOVANJAPRIREZ, New System.Drawing.Size(101, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINASTANOVANJAPRIREZ, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINASTANOVANJAPRIREZ, "")
        Me.errorProviderValidator1.SetRequired(Me.labelOPCINASTANOVANJAPRIREZ, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINASTANOVANJAPRIREZ, "")
        Me.labelOPCINASTANOVANJAPRIREZ.Size = New System.Drawing.Size(101, 20)
        Me.labelOPCINASTANOVANJAPRIREZ.TabIndex = 14
        Me.labelOPCINASTANOVANJAPRIREZ.Tag = "OPCINASTANOVANJAPRIREZ"
        '
        'label1OPCINASTANOVANJAVBDIOPCINA
        '
        appearance226.ForeColor = System.Drawing.Color.Black
        appearance226.TextVAlignAsString = "Middle"
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Appearance = appearance226
        Me.label1OPCINASTANOVANJAVBDIOPCINA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJAVBDIOPCINA, "")
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint77 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint77.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint77.Insets.Bottom = 1
        gridBagConstraint77.Insets.Left = 3
        gridBagConstraint77.Insets.Right = 5
        gridBagConstraint77.Insets.Top = 1
        gridBagConstraint77.OriginX = 0
        gridBagConstraint77.OriginY = 15
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINASTANOVANJAVBDIOPCINA, gridBagConstraint77)
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Location = New System.Drawing.Point(3, 377)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINASTANOVANJAVBDIOPCINA, New System.Drawing.Size(263, 23))
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Name = "label1OPCINASTANOVANJAVBDIOPCINA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINASTANOVANJAVBDIOPCINA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJAVBDIOPCINA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJAVBDIOPCINA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJAVBDIOPCINA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJAVBDIOPCINA, "")
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINASTANOVANJAVBDIOPCINA.TabIndex = 1
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Tag = "labelOPCINASTANOVANJAVBDIOPCINA"
        Me.label1OPCINASTANOVANJAVBDIOPCINA.Text = "VBDI žiro računa općine stanovanja:"
        '
        'labelOPCINASTANOVANJAVBDIOPCINA
        '
        appearance228.TextVAlignAsString = "Middle"
        Me.labelOPCINASTANOVANJAVBDIOPCINA.Appearance = appearance228
        Me.labelOPCINASTANOVANJAVBDIOPCINA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelOPCINASTANOVANJAVBDIOPCINA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJAVBDIOPCINA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINASTANOVANJAVBDIOPCINA, "")
        Me.labelOPCINASTANOVANJAVBDIOPCINA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelOPCINASTANOVANJAVBDIOPCINA.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint78 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint78.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint78.Insets.Bottom = 1
        gridBagConstraint78.Insets.Right = 3
        gridBagConstraint78.Insets.Top = 1
        gridBagConstraint78.OriginX = 1
        gridBagConstraint78.OriginY = 15
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelOPCINASTANOVANJAVBDIOPCINA, gridBagConstraint78)
        Me.labelOPCINASTANOVANJAVBDIOPCINA.Location = New System.Drawing.Point(271, 377)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelOPCINASTANOVANJAVBDIOPCINA, New System.Drawing.Size(94, 20))
        Me.labelOPCINASTANOVANJAVBDIOPCINA.Name = "labelOPCINASTANOVANJAVBDIOPCINA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelOPCINASTANOVANJAVBDIOPCINA, New System.Drawing.Size(94, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelOPCINASTANOVANJAVBDIOPCINA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelOPCINASTANOVANJAVBDIOPCINA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelOPCINASTANOVANJAVBDIOPCINA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelOPCINASTANOVANJAVBDIOPCINA, "")
        Me.labelOPCINASTANOVANJAVBDIOPCINA.Size = New System.Drawing.Size(94, 20)
        Me.labelOPCINASTANOVANJAVBDIOPCINA.TabIndex = 15
        Me.labelOPCINASTANOVANJAVBDIOPCINA.Tag = "OPCINASTANOVANJAVBDIOPCINA"
        '
        'label1OPCINASTANOVANJAZRNOPCINA
        '
        appearance230.ForeColor = System.Drawing.Color.Black
        appearance230.TextVAlignAsString = "Middle"
        Me.label1OPCINASTANOVANJAZRNOPCINA.Appearance = appearance230
        Me.label1OPCINASTANOVANJAZRNOPCINA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1OPCINASTANOVANJAZRNOPCINA, "")
        Me.label1OPCINASTANOVANJAZRNOPCINA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Dim gridBagConstraint79 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint79.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint79.Insets.Bottom = 1
        gridBagConstraint79.Insets.Left = 3
        gridBagConstraint79.Insets.Right = 5
        gridBagConstraint79.Insets.Top = 1
        gridBagConstraint79.OriginX = 0
        gridBagConstraint79.OriginY = 16
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1OPCINASTANOVANJAZRNOPCINA, gridBagConstraint79)
        Me.label1OPCINASTANOVANJAZRNOPCINA.Location = New System.Drawing.Point(3, 402)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1OPCINASTANOVANJAZRNOPCINA, New System.Drawing.Size(263, 23))
        Me.label1OPCINASTANOVANJAZRNOPCINA.Name = "label1OPCINASTANOVANJAZRNOPCINA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1OPCINASTANOVANJAZRNOPCINA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1OPCINASTANOVANJAZRNOPCINA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1OPCINASTANOVANJAZRNOPCINA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1OPCINASTANOVANJAZRNOPCINA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1OPCINASTANOVANJAZRNOPCINA, "")
        Me.label1OPCINASTANOVANJAZRNOPCINA.Size = New System.Drawing.Size(263, 23)
        Me.label1OPCINASTANOVANJAZRNOPCINA.TabIndex = 1
        Me.label1OPCINASTANOVANJAZRNOPCINA.Tag = "labelOPCINASTANOVANJAZRNOPCINA"
        Me.label1OPCINASTANOVANJAZRNOPCINA.Text = "Broj žiro računa općine stanovanja:"
        '
        'labelOPCINASTANOVANJAZRNOPCINA
        '
        appearance232.TextVAlignAsString = "Middle"
        Me.labelOPCINASTANOVANJAZRNOPCINA.Appearance = appearance232
        Me.labelOPCINASTANOVANJAZRNOPCINA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelOPCINASTANOVANJAZRNOPCINA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPCINASTANOVANJAZRNOPCINA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelOPCINASTANOVANJAZRNOPCINA, "")
        Me.labelOPCINASTANOVANJAZRNOPCINA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelOPCINASTANOVANJAZRNOPCINA.ForeColor = System.Drawing.Color.MidnightBlue
        Dim gridBagConstraint80 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        gridBagConstraint80.Anchor = Infragistics.Win.Layout.AnchorType.CenterLeft
        gridBagConstraint80.Insets.Bottom = 1
        gridBagConstraint80.Insets.Right = 3
        gridBagConstraint80.Insets.Top = 1
        gridBagConstraint80.OriginX = 1
        gridBagConstraint80.OriginY = 16
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelOPCINASTANOVANJAZRNOPCINA, gridBagConstraint80)
        Me.labelOPCINASTANOVANJAZRNOPCINA.Location = New System.Drawing.Point(271, 402)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelOPCINASTANOVANJAZRNOPCINA, New System.Drawing.Size(90, 20))
        Me.labelOPCINASTANOVANJAZRNOPCINA.Name = "labelOPCINASTANOVANJAZRNOPCINA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelOPCINASTANOVANJAZRNOPCINA, New System.Drawing.Size(90, 20))
    End Sub

End Class
