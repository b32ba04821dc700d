Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

<System.Diagnostics.DebuggerStepThrough()>
Private Sub InitializeComponentPart10()
Dim editorButton2845 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
Dim gbc2845 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2845 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2846 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2846 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2847 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2847 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2848 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2848 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim editorButton2846 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSTRUKAIDSTRUKA")
Dim gbc2849 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2849 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2850 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2850 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2851 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2851 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2852 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2852 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim editorButton2847 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBRACNOSTANJEIDBRACNOSTANJE")
Dim gbc2853 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2853 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2854 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2854 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2855 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2855 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2856 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2856 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim editorButton2848 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonORGDIOIDORGDIO")
Dim gbc2857 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
Dim appearance2857 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
Dim gbc2858 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
editorButton2845.Key = "editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
editorButton2845.Tag = "editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
editorButton2845.Text = "..."
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ButtonsRight.Add(editorButton2845)
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ContextMenu = Me.contextMenu1
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
Me.errorProviderValidator1.SetDisplayName(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
gbc2845.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2845.Insets.Bottom = 1
gbc2845.Insets.Right = 3
gbc2845.Insets.Top = 1
gbc2845.OriginX = 1
gbc2845.OriginY = 51
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, gbc2845)
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Location = New System.Drawing.Point(271, 1279)
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.MaskInput = "{LOC}-nnnnn"
Me.layoutManagerformRADNIK.SetMinimumSize(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, New System.Drawing.Size(75, 20))
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Name = "textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Nullable = True
Me.layoutManagerformRADNIK.SetPreferredSize(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, New System.Drawing.Size(75, 20))
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
Me.errorProviderValidator1.SetRegularExpression(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
Me.errorProviderValidator1.SetRequired(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Size = New System.Drawing.Size(75, 21)
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.TabIndex = 51
Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Tag = "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
appearance2845.ForeColor = System.Drawing.Color.Black
appearance2845.TextVAlignAsString = "Middle"
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Appearance = appearance2845
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2846.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2846.Insets.Bottom = 1
gbc2846.Insets.Left = 3
gbc2846.Insets.Right = 5
gbc2846.Insets.Top = 1
gbc2846.OriginX = 0
gbc2846.OriginY = 52
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, gbc2846)
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(3, 1304)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, New System.Drawing.Size(263, 23))
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Name = "label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.errorProviderValidator1.SetRequired(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(263, 23)
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.TabIndex = 1
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Tag = "labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Text = "Naziv potrebne stručne spreme:"
appearance2846.TextVAlignAsString = "Middle"
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Appearance = appearance2846
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"))
Me.errorProviderValidator1.SetDisplayName(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
gbc2847.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2847.Insets.Bottom = 1
gbc2847.Insets.Right = 3
gbc2847.Insets.Top = 1
gbc2847.OriginX = 1
gbc2847.OriginY = 52
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, gbc2847)
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(271, 1304)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, New System.Drawing.Size(505, 20))
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Name = "labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, New System.Drawing.Size(505, 20))
Me.errorProviderValidator1.SetRegularExpression(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.errorProviderValidator1.SetRequired(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(505, 20)
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.TabIndex = 52
Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Tag = "POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
appearance2847.ForeColor = System.Drawing.Color.Black
appearance2847.TextVAlignAsString = "Middle"
Me.label1IDSTRUKA.Appearance = appearance2847
Me.label1IDSTRUKA.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1IDSTRUKA, "")
Me.label1IDSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2848.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2848.Insets.Bottom = 1
gbc2848.Insets.Left = 3
gbc2848.Insets.Right = 5
gbc2848.Insets.Top = 1
gbc2848.OriginX = 0
gbc2848.OriginY = 53
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDSTRUKA, gbc2848)
Me.label1IDSTRUKA.Location = New System.Drawing.Point(3, 1329)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDSTRUKA, New System.Drawing.Size(263, 23))
Me.label1IDSTRUKA.Name = "label1IDSTRUKA"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDSTRUKA, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1IDSTRUKA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDSTRUKA, "")
Me.errorProviderValidator1.SetRequired(Me.label1IDSTRUKA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDSTRUKA, "")
Me.label1IDSTRUKA.Size = New System.Drawing.Size(263, 23)
Me.label1IDSTRUKA.TabIndex = 1
Me.label1IDSTRUKA.Tag = "labelIDSTRUKA"
Me.label1IDSTRUKA.Text = "Šifra struke:"
appearance2848.BackColor = System.Drawing.SystemColors.ControlLightLight
appearance2848.ForeColor = System.Drawing.Color.MidnightBlue
Me.textIDSTRUKA.Appearance = appearance2848
Me.textIDSTRUKA.BackColor = System.Drawing.SystemColors.ControlLightLight
editorButton2846.Key = "editorButtonSTRUKAIDSTRUKA"
editorButton2846.Tag = "editorButtonSTRUKAIDSTRUKA"
editorButton2846.Text = "..."
Me.textIDSTRUKA.ButtonsRight.Add(editorButton2846)
Me.textIDSTRUKA.ContextMenu = Me.contextMenu1
Me.textIDSTRUKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDSTRUKA"))
Me.errorProviderValidator1.SetDisplayName(Me.textIDSTRUKA, "")
Me.textIDSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.textIDSTRUKA.ForeColor = System.Drawing.Color.MidnightBlue
gbc2849.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2849.Insets.Bottom = 1
gbc2849.Insets.Right = 3
gbc2849.Insets.Top = 1
gbc2849.OriginX = 1
gbc2849.OriginY = 53
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDSTRUKA, gbc2849)
Me.textIDSTRUKA.Location = New System.Drawing.Point(271, 1329)
Me.textIDSTRUKA.MaskInput = "{LOC}-nnnnn"
Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDSTRUKA, New System.Drawing.Size(75, 20))
Me.textIDSTRUKA.Name = "textIDSTRUKA"
Me.textIDSTRUKA.Nullable = True
Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDSTRUKA, New System.Drawing.Size(75, 20))
Me.textIDSTRUKA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
Me.errorProviderValidator1.SetRegularExpression(Me.textIDSTRUKA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDSTRUKA, "")
Me.errorProviderValidator1.SetRequired(Me.textIDSTRUKA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.textIDSTRUKA, "")
Me.textIDSTRUKA.Size = New System.Drawing.Size(75, 21)
Me.textIDSTRUKA.TabIndex = 53
Me.textIDSTRUKA.Tag = "IDSTRUKA"
appearance2849.ForeColor = System.Drawing.Color.Black
appearance2849.TextVAlignAsString = "Middle"
Me.label1NAZIVSTRUKA.Appearance = appearance2849
Me.label1NAZIVSTRUKA.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVSTRUKA, "")
Me.label1NAZIVSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2850.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2850.Insets.Bottom = 1
gbc2850.Insets.Left = 3
gbc2850.Insets.Right = 5
gbc2850.Insets.Top = 1
gbc2850.OriginX = 0
gbc2850.OriginY = 54
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1NAZIVSTRUKA, gbc2850)
Me.label1NAZIVSTRUKA.Location = New System.Drawing.Point(3, 1354)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1NAZIVSTRUKA, New System.Drawing.Size(263, 23))
Me.label1NAZIVSTRUKA.Name = "label1NAZIVSTRUKA"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1NAZIVSTRUKA, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVSTRUKA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVSTRUKA, "")
Me.errorProviderValidator1.SetRequired(Me.label1NAZIVSTRUKA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVSTRUKA, "")
Me.label1NAZIVSTRUKA.Size = New System.Drawing.Size(263, 23)
Me.label1NAZIVSTRUKA.TabIndex = 1
Me.label1NAZIVSTRUKA.Tag = "labelNAZIVSTRUKA"
Me.label1NAZIVSTRUKA.Text = "Naziv struke:"
appearance2850.TextVAlignAsString = "Middle"
Me.labelNAZIVSTRUKA.Appearance = appearance2850
Me.labelNAZIVSTRUKA.BackColorInternal = System.Drawing.Color.Transparent
Me.labelNAZIVSTRUKA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVSTRUKA"))
Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVSTRUKA, "")
Me.labelNAZIVSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.labelNAZIVSTRUKA.ForeColor = System.Drawing.Color.MidnightBlue
gbc2851.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2851.Insets.Bottom = 1
gbc2851.Insets.Right = 3
gbc2851.Insets.Top = 1
gbc2851.OriginX = 1
gbc2851.OriginY = 54
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelNAZIVSTRUKA, gbc2851)
Me.labelNAZIVSTRUKA.Location = New System.Drawing.Point(271, 1354)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelNAZIVSTRUKA, New System.Drawing.Size(505, 20))
Me.labelNAZIVSTRUKA.Name = "labelNAZIVSTRUKA"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelNAZIVSTRUKA, New System.Drawing.Size(505, 20))
Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVSTRUKA, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVSTRUKA, "")
Me.errorProviderValidator1.SetRequired(Me.labelNAZIVSTRUKA, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVSTRUKA, "")
Me.labelNAZIVSTRUKA.Size = New System.Drawing.Size(505, 20)
Me.labelNAZIVSTRUKA.TabIndex = 54
Me.labelNAZIVSTRUKA.Tag = "NAZIVSTRUKA"
appearance2851.ForeColor = System.Drawing.Color.Black
appearance2851.TextVAlignAsString = "Middle"
Me.label1IDBRACNOSTANJE.Appearance = appearance2851
Me.label1IDBRACNOSTANJE.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1IDBRACNOSTANJE, "")
Me.label1IDBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2852.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2852.Insets.Bottom = 1
gbc2852.Insets.Left = 3
gbc2852.Insets.Right = 5
gbc2852.Insets.Top = 1
gbc2852.OriginX = 0
gbc2852.OriginY = 55
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDBRACNOSTANJE, gbc2852)
Me.label1IDBRACNOSTANJE.Location = New System.Drawing.Point(3, 1379)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDBRACNOSTANJE, New System.Drawing.Size(263, 23))
Me.label1IDBRACNOSTANJE.Name = "label1IDBRACNOSTANJE"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDBRACNOSTANJE, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1IDBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRequired(Me.label1IDBRACNOSTANJE, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDBRACNOSTANJE, "")
Me.label1IDBRACNOSTANJE.Size = New System.Drawing.Size(263, 23)
Me.label1IDBRACNOSTANJE.TabIndex = 1
Me.label1IDBRACNOSTANJE.Tag = "labelIDBRACNOSTANJE"
Me.label1IDBRACNOSTANJE.Text = "Šifra bračnog stanja:"
appearance2852.BackColor = System.Drawing.SystemColors.ControlLightLight
appearance2852.ForeColor = System.Drawing.Color.MidnightBlue
Me.textIDBRACNOSTANJE.Appearance = appearance2852
Me.textIDBRACNOSTANJE.BackColor = System.Drawing.SystemColors.ControlLightLight
editorButton2847.Key = "editorButtonBRACNOSTANJEIDBRACNOSTANJE"
editorButton2847.Tag = "editorButtonBRACNOSTANJEIDBRACNOSTANJE"
editorButton2847.Text = "..."
Me.textIDBRACNOSTANJE.ButtonsRight.Add(editorButton2847)
Me.textIDBRACNOSTANJE.ContextMenu = Me.contextMenu1
Me.textIDBRACNOSTANJE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDBRACNOSTANJE"))
Me.errorProviderValidator1.SetDisplayName(Me.textIDBRACNOSTANJE, "")
Me.textIDBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.textIDBRACNOSTANJE.ForeColor = System.Drawing.Color.MidnightBlue
gbc2853.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2853.Insets.Bottom = 1
gbc2853.Insets.Right = 3
gbc2853.Insets.Top = 1
gbc2853.OriginX = 1
gbc2853.OriginY = 55
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDBRACNOSTANJE, gbc2853)
Me.textIDBRACNOSTANJE.Location = New System.Drawing.Point(271, 1379)
Me.textIDBRACNOSTANJE.MaskInput = "{LOC}-nnnnn"
Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDBRACNOSTANJE, New System.Drawing.Size(75, 20))
Me.textIDBRACNOSTANJE.Name = "textIDBRACNOSTANJE"
Me.textIDBRACNOSTANJE.Nullable = True
Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDBRACNOSTANJE, New System.Drawing.Size(75, 20))
Me.textIDBRACNOSTANJE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
Me.errorProviderValidator1.SetRegularExpression(Me.textIDBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRequired(Me.textIDBRACNOSTANJE, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBRACNOSTANJE, "")
Me.textIDBRACNOSTANJE.Size = New System.Drawing.Size(75, 21)
Me.textIDBRACNOSTANJE.TabIndex = 55
Me.textIDBRACNOSTANJE.Tag = "IDBRACNOSTANJE"
appearance2853.ForeColor = System.Drawing.Color.Black
appearance2853.TextVAlignAsString = "Middle"
Me.label1NAZIVBRACNOSTANJE.Appearance = appearance2853
Me.label1NAZIVBRACNOSTANJE.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVBRACNOSTANJE, "")
Me.label1NAZIVBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2854.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2854.Insets.Bottom = 1
gbc2854.Insets.Left = 3
gbc2854.Insets.Right = 5
gbc2854.Insets.Top = 1
gbc2854.OriginX = 0
gbc2854.OriginY = 56
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1NAZIVBRACNOSTANJE, gbc2854)
Me.label1NAZIVBRACNOSTANJE.Location = New System.Drawing.Point(3, 1404)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1NAZIVBRACNOSTANJE, New System.Drawing.Size(263, 23))
Me.label1NAZIVBRACNOSTANJE.Name = "label1NAZIVBRACNOSTANJE"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1NAZIVBRACNOSTANJE, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRequired(Me.label1NAZIVBRACNOSTANJE, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVBRACNOSTANJE, "")
Me.label1NAZIVBRACNOSTANJE.Size = New System.Drawing.Size(263, 23)
Me.label1NAZIVBRACNOSTANJE.TabIndex = 1
Me.label1NAZIVBRACNOSTANJE.Tag = "labelNAZIVBRACNOSTANJE"
Me.label1NAZIVBRACNOSTANJE.Text = "Naziv bračnog stanja:"
appearance2854.TextVAlignAsString = "Middle"
Me.labelNAZIVBRACNOSTANJE.Appearance = appearance2854
Me.labelNAZIVBRACNOSTANJE.BackColorInternal = System.Drawing.Color.Transparent
Me.labelNAZIVBRACNOSTANJE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBRACNOSTANJE"))
Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVBRACNOSTANJE, "")
Me.labelNAZIVBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.labelNAZIVBRACNOSTANJE.ForeColor = System.Drawing.Color.MidnightBlue
gbc2855.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2855.Insets.Bottom = 1
gbc2855.Insets.Right = 3
gbc2855.Insets.Top = 1
gbc2855.OriginX = 1
gbc2855.OriginY = 56
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelNAZIVBRACNOSTANJE, gbc2855)
Me.labelNAZIVBRACNOSTANJE.Location = New System.Drawing.Point(271, 1404)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelNAZIVBRACNOSTANJE, New System.Drawing.Size(505, 20))
Me.labelNAZIVBRACNOSTANJE.Name = "labelNAZIVBRACNOSTANJE"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelNAZIVBRACNOSTANJE, New System.Drawing.Size(505, 20))
Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVBRACNOSTANJE, "")
Me.errorProviderValidator1.SetRequired(Me.labelNAZIVBRACNOSTANJE, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVBRACNOSTANJE, "")
Me.labelNAZIVBRACNOSTANJE.Size = New System.Drawing.Size(505, 20)
Me.labelNAZIVBRACNOSTANJE.TabIndex = 56
Me.labelNAZIVBRACNOSTANJE.Tag = "NAZIVBRACNOSTANJE"
appearance2855.ForeColor = System.Drawing.Color.Black
appearance2855.TextVAlignAsString = "Middle"
Me.label1IDORGDIO.Appearance = appearance2855
Me.label1IDORGDIO.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1IDORGDIO, "")
Me.label1IDORGDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2856.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2856.Insets.Bottom = 1
gbc2856.Insets.Left = 3
gbc2856.Insets.Right = 5
gbc2856.Insets.Top = 1
gbc2856.OriginX = 0
gbc2856.OriginY = 57
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDORGDIO, gbc2856)
Me.label1IDORGDIO.Location = New System.Drawing.Point(3, 1429)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDORGDIO, New System.Drawing.Size(263, 23))
Me.label1IDORGDIO.Name = "label1IDORGDIO"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDORGDIO, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1IDORGDIO, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDORGDIO, "")
Me.errorProviderValidator1.SetRequired(Me.label1IDORGDIO, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDORGDIO, "")
Me.label1IDORGDIO.Size = New System.Drawing.Size(263, 23)
Me.label1IDORGDIO.TabIndex = 1
Me.label1IDORGDIO.Tag = "labelIDORGDIO"
Me.label1IDORGDIO.Text = "Šifra organizacijske jedinice:"
appearance2856.BackColor = System.Drawing.SystemColors.ControlLightLight
appearance2856.ForeColor = System.Drawing.Color.MidnightBlue
Me.textIDORGDIO.Appearance = appearance2856
Me.textIDORGDIO.BackColor = System.Drawing.SystemColors.ControlLightLight
editorButton2848.Key = "editorButtonORGDIOIDORGDIO"
editorButton2848.Tag = "editorButtonORGDIOIDORGDIO"
editorButton2848.Text = "..."
Me.textIDORGDIO.ButtonsRight.Add(editorButton2848)
Me.textIDORGDIO.ContextMenu = Me.contextMenu1
Me.textIDORGDIO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDORGDIO"))
Me.errorProviderValidator1.SetDisplayName(Me.textIDORGDIO, "")
Me.textIDORGDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.textIDORGDIO.ForeColor = System.Drawing.Color.MidnightBlue
gbc2857.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2857.Insets.Bottom = 1
gbc2857.Insets.Right = 3
gbc2857.Insets.Top = 1
gbc2857.OriginX = 1
gbc2857.OriginY = 57
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDORGDIO, gbc2857)
Me.textIDORGDIO.Location = New System.Drawing.Point(271, 1429)
Me.textIDORGDIO.MaskInput = "{LOC}-nnnnn"
Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDORGDIO, New System.Drawing.Size(75, 20))
Me.textIDORGDIO.Name = "textIDORGDIO"
Me.textIDORGDIO.Nullable = True
Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDORGDIO, New System.Drawing.Size(75, 20))
Me.textIDORGDIO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
Me.errorProviderValidator1.SetRegularExpression(Me.textIDORGDIO, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDORGDIO, "")
Me.errorProviderValidator1.SetRequired(Me.textIDORGDIO, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.textIDORGDIO, "")
Me.textIDORGDIO.Size = New System.Drawing.Size(75, 21)
Me.textIDORGDIO.TabIndex = 57
Me.textIDORGDIO.Tag = "IDORGDIO"
appearance2857.ForeColor = System.Drawing.Color.Black
appearance2857.TextVAlignAsString = "Middle"
Me.label1ORGANIZACIJSKIDIO.Appearance = appearance2857
Me.label1ORGANIZACIJSKIDIO.BackColorInternal = System.Drawing.Color.Transparent
Me.errorProviderValidator1.SetDisplayName(Me.label1ORGANIZACIJSKIDIO, "")
Me.label1ORGANIZACIJSKIDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
gbc2858.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
gbc2858.Insets.Bottom = 1
gbc2858.Insets.Left = 3
gbc2858.Insets.Right = 5
gbc2858.Insets.Top = 1
gbc2858.OriginX = 0
gbc2858.OriginY = 58
Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1ORGANIZACIJSKIDIO, gbc2858)
Me.label1ORGANIZACIJSKIDIO.Location = New System.Drawing.Point(3, 1454)
Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1ORGANIZACIJSKIDIO, New System.Drawing.Size(263, 23))
Me.label1ORGANIZACIJSKIDIO.Name = "label1ORGANIZACIJSKIDIO"
Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1ORGANIZACIJSKIDIO, New System.Drawing.Size(263, 23))
Me.errorProviderValidator1.SetRegularExpression(Me.label1ORGANIZACIJSKIDIO, "")
Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1ORGANIZACIJSKIDIO, "")
Me.errorProviderValidator1.SetRequired(Me.label1ORGANIZACIJSKIDIO, False)
Me.errorProviderValidator1.SetRequiredMessage(Me.label1ORGANIZACIJSKIDIO, "")
Me.label1ORGANIZACIJSKIDIO.Size = New System.Drawing.Size(263, 23)
Me.label1ORGANIZACIJSKIDIO.TabIndex = 1
Me.label1ORGANIZACIJSKIDIO.Tag = "labelORGANIZACIJSKIDIO"
Me.label1ORGANIZACIJSKIDIO.Text = "Naziv organizacijske jedinice:"
End Sub

End Class
