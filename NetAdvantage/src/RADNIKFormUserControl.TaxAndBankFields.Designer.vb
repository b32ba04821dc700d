Imports System.Resources
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports ValleVan.Win.Helper
Imports ValleVan.Resources
Imports ValleVan.Win.BusinessFramework

Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
      Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint363 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim EditorButton36 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA")
      Dim GridBagConstraint364 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint365 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint366 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint367 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim EditorButton37 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBANKEIDBANKE")
      Dim GridBagConstraint368 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint369 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint370 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint371 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint372 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint373 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint374 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint375 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint376 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint377 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint378 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim GridBagConstraint379 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
      Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      errorProviderValidator1.SetRegularExpression(CType(Me.labelOPCINASTANOVANJAZRNOPCINA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelOPCINASTANOVANJAZRNOPCINA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelOPCINASTANOVANJAZRNOPCINA, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelOPCINASTANOVANJAZRNOPCINA, System.Windows.Forms.Control), "")
      Me.labelOPCINASTANOVANJAZRNOPCINA.Size = New System.Drawing.Size(90, 20)
      Me.labelOPCINASTANOVANJAZRNOPCINA.TabIndex = 16
      Me.labelOPCINASTANOVANJAZRNOPCINA.Tag = "OPCINASTANOVANJAZRNOPCINA"
      Appearance64.ForeColor = System.Drawing.Color.Black
      Appearance64.TextVAlignAsString = "Middle"
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Appearance = Appearance64
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint363.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint363.Insets.Bottom = 1
      GridBagConstraint363.Insets.Left = 3
      GridBagConstraint363.Insets.Right = 5
      GridBagConstraint363.Insets.Top = 1
      GridBagConstraint363.OriginX = 0
      GridBagConstraint363.OriginY = 17
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), GridBagConstraint363)
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(3, 427)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Name = "label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(263, 23)
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.TabIndex = 1
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Tag = "labelRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
      Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text = "Šifra skupine poreza i doprinosa:"
      Appearance65.BackColor = System.Drawing.SystemColors.ControlLightLight
      Appearance65.ForeColor = System.Drawing.Color.MidnightBlue
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Appearance = Appearance65
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
      EditorButton36.Key = "editorButtonSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
      EditorButton36.Tag = "editorButtonSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
      EditorButton36.Text = "..."
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ButtonsRight.Add(EditorButton36)
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
      errorProviderValidator1.SetDisplayName(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint364.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint364.Insets.Bottom = 1
      GridBagConstraint364.Insets.Right = 3
      GridBagConstraint364.Insets.Top = 1
      GridBagConstraint364.OriginX = 1
      GridBagConstraint364.OriginY = 17
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), GridBagConstraint364)
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(271, 427)
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.MaskInput = "{LOC}-nnnnn"
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(75, 20))
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Name = "textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(75, 20))
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      errorProviderValidator1.SetRegularExpression(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(75, 21)
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.TabIndex = 17
      Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Tag = "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"
      Appearance66.ForeColor = System.Drawing.Color.Black
      Appearance66.TextVAlignAsString = "Middle"
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Appearance = Appearance66
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint365.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint365.Insets.Bottom = 1
      GridBagConstraint365.Insets.Left = 3
      GridBagConstraint365.Insets.Right = 5
      GridBagConstraint365.Insets.Top = 1
      GridBagConstraint365.OriginX = 0
      GridBagConstraint365.OriginY = 18
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), GridBagConstraint365)
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(3, 452)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Name = "label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(263, 23)
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.TabIndex = 1
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Tag = "labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
      Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Text = "Naziv skupine poreza i doprinosa:"
      Appearance67.TextVAlignAsString = "Middle"
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Appearance = Appearance67
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"))
      errorProviderValidator1.SetDisplayName(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint366.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint366.Insets.Bottom = 1
      GridBagConstraint366.Insets.Right = 3
      GridBagConstraint366.Insets.Top = 1
      GridBagConstraint366.OriginX = 1
      GridBagConstraint366.OriginY = 18
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), GridBagConstraint366)
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(271, 452)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(505, 20))
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Name = "labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), New System.Drawing.Size(505, 20))
      errorProviderValidator1.SetRegularExpression(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA, System.Windows.Forms.Control), "")
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(505, 20)
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.TabIndex = 18
      Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA.Tag = "RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA"
      Appearance68.ForeColor = System.Drawing.Color.Black
      Appearance68.TextVAlignAsString = "Middle"
      Me.label1IDBANKE.Appearance = Appearance68
      Me.label1IDBANKE.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1IDBANKE, System.Windows.Forms.Control), "")
      Me.label1IDBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint367.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint367.Insets.Bottom = 1
      GridBagConstraint367.Insets.Left = 3
      GridBagConstraint367.Insets.Right = 5
      GridBagConstraint367.Insets.Top = 1
      GridBagConstraint367.OriginX = 0
      GridBagConstraint367.OriginY = 19
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1IDBANKE, System.Windows.Forms.Control), GridBagConstraint367)
      Me.label1IDBANKE.Location = New System.Drawing.Point(3, 477)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1IDBANKE, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1IDBANKE.Name = "label1IDBANKE"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1IDBANKE, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1IDBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1IDBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1IDBANKE, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1IDBANKE, System.Windows.Forms.Control), "")
      Me.label1IDBANKE.Size = New System.Drawing.Size(263, 23)
      Me.label1IDBANKE.TabIndex = 1
      Me.label1IDBANKE.Tag = "labelIDBANKE"
      Me.label1IDBANKE.Text = "Šifra banke:"
      Appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
      Appearance69.ForeColor = System.Drawing.Color.MidnightBlue
      Me.textIDBANKE.Appearance = Appearance69
      Me.textIDBANKE.BackColor = System.Drawing.SystemColors.ControlLightLight
      EditorButton37.Key = "editorButtonBANKEIDBANKE"
      EditorButton37.Tag = "editorButtonBANKEIDBANKE"
      EditorButton37.Text = "..."
      Me.textIDBANKE.ButtonsRight.Add(EditorButton37)
      Me.textIDBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDBANKE"))
      errorProviderValidator1.SetDisplayName(CType(Me.textIDBANKE, System.Windows.Forms.Control), "")
      Me.textIDBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.textIDBANKE.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint368.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint368.Insets.Bottom = 1
      GridBagConstraint368.Insets.Right = 3
      GridBagConstraint368.Insets.Top = 1
      GridBagConstraint368.OriginX = 1
      GridBagConstraint368.OriginY = 19
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.textIDBANKE, System.Windows.Forms.Control), GridBagConstraint368)
      Me.textIDBANKE.Location = New System.Drawing.Point(271, 477)
      Me.textIDBANKE.MaskInput = "{LOC}-nnnnn"
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.textIDBANKE, System.Windows.Forms.Control), New System.Drawing.Size(75, 20))
      Me.textIDBANKE.Name = "textIDBANKE"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.textIDBANKE, System.Windows.Forms.Control), New System.Drawing.Size(75, 20))
      Me.textIDBANKE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      errorProviderValidator1.SetRegularExpression(CType(Me.textIDBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.textIDBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.textIDBANKE, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.textIDBANKE, System.Windows.Forms.Control), "")
      Me.textIDBANKE.Size = New System.Drawing.Size(75, 21)
      Me.textIDBANKE.TabIndex = 19
      Me.textIDBANKE.Tag = "IDBANKE"
      Appearance70.ForeColor = System.Drawing.Color.Black
      Appearance70.TextVAlignAsString = "Middle"
      Me.label1NAZIVBANKE1.Appearance = Appearance70
      Me.label1NAZIVBANKE1.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), "")
      Me.label1NAZIVBANKE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint369.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint369.Insets.Bottom = 1
      GridBagConstraint369.Insets.Left = 3
      GridBagConstraint369.Insets.Right = 5
      GridBagConstraint369.Insets.Top = 1
      GridBagConstraint369.OriginX = 0
      GridBagConstraint369.OriginY = 20
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), GridBagConstraint369)
      Me.label1NAZIVBANKE1.Location = New System.Drawing.Point(3, 502)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1NAZIVBANKE1.Name = "label1NAZIVBANKE1"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1NAZIVBANKE1, System.Windows.Forms.Control), "")
      Me.label1NAZIVBANKE1.Size = New System.Drawing.Size(263, 23)
      Me.label1NAZIVBANKE1.TabIndex = 1
      Me.label1NAZIVBANKE1.Tag = "labelNAZIVBANKE1"
      Me.label1NAZIVBANKE1.Text = "Naziv banke:"
      Appearance71.TextVAlignAsString = "Middle"
      Me.labelNAZIVBANKE1.Appearance = Appearance71
      Me.labelNAZIVBANKE1.BackColorInternal = System.Drawing.Color.Transparent
      Me.labelNAZIVBANKE1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE1"))
      errorProviderValidator1.SetDisplayName(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), "")
      Me.labelNAZIVBANKE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.labelNAZIVBANKE1.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint370.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint370.Insets.Bottom = 1
      GridBagConstraint370.Insets.Right = 3
      GridBagConstraint370.Insets.Top = 1
      GridBagConstraint370.OriginX = 1
      GridBagConstraint370.OriginY = 20
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), GridBagConstraint370)
      Me.labelNAZIVBANKE1.Location = New System.Drawing.Point(271, 502)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), New System.Drawing.Size(193, 20))
      Me.labelNAZIVBANKE1.Name = "labelNAZIVBANKE1"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), New System.Drawing.Size(193, 20))
      errorProviderValidator1.SetRegularExpression(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelNAZIVBANKE1, System.Windows.Forms.Control), "")
      Me.labelNAZIVBANKE1.Size = New System.Drawing.Size(193, 20)
      Me.labelNAZIVBANKE1.TabIndex = 20
      Me.labelNAZIVBANKE1.Tag = "NAZIVBANKE1"
      Appearance72.ForeColor = System.Drawing.Color.Black
      Appearance72.TextVAlignAsString = "Middle"
      Me.label1NAZIVBANKE2.Appearance = Appearance72
      Me.label1NAZIVBANKE2.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), "")
      Me.label1NAZIVBANKE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint371.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint371.Insets.Bottom = 1
      GridBagConstraint371.Insets.Left = 3
      GridBagConstraint371.Insets.Right = 5
      GridBagConstraint371.Insets.Top = 1
      GridBagConstraint371.OriginX = 0
      GridBagConstraint371.OriginY = 21
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), GridBagConstraint371)
      Me.label1NAZIVBANKE2.Location = New System.Drawing.Point(3, 527)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1NAZIVBANKE2.Name = "label1NAZIVBANKE2"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1NAZIVBANKE2, System.Windows.Forms.Control), "")
      Me.label1NAZIVBANKE2.Size = New System.Drawing.Size(263, 23)
      Me.label1NAZIVBANKE2.TabIndex = 1
      Me.label1NAZIVBANKE2.Tag = "labelNAZIVBANKE2"
      Me.label1NAZIVBANKE2.Text = "Naziv banke (2):"
      Appearance73.TextVAlignAsString = "Middle"
      Me.labelNAZIVBANKE2.Appearance = Appearance73
      Me.labelNAZIVBANKE2.BackColorInternal = System.Drawing.Color.Transparent
      Me.labelNAZIVBANKE2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE2"))
      errorProviderValidator1.SetDisplayName(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), "")
      Me.labelNAZIVBANKE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.labelNAZIVBANKE2.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint372.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint372.Insets.Bottom = 1
      GridBagConstraint372.Insets.Right = 3
      GridBagConstraint372.Insets.Top = 1
      GridBagConstraint372.OriginX = 1
      GridBagConstraint372.OriginY = 21
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), GridBagConstraint372)
      Me.labelNAZIVBANKE2.Location = New System.Drawing.Point(271, 527)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), New System.Drawing.Size(193, 20))
      Me.labelNAZIVBANKE2.Name = "labelNAZIVBANKE2"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), New System.Drawing.Size(193, 20))
      errorProviderValidator1.SetRegularExpression(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelNAZIVBANKE2, System.Windows.Forms.Control), "")
      Me.labelNAZIVBANKE2.Size = New System.Drawing.Size(193, 20)
      Me.labelNAZIVBANKE2.TabIndex = 21
      Me.labelNAZIVBANKE2.Tag = "NAZIVBANKE2"
      Appearance74.ForeColor = System.Drawing.Color.Black
      Appearance74.TextVAlignAsString = "Middle"
      Me.label1NAZIVBANKE3.Appearance = Appearance74
      Me.label1NAZIVBANKE3.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), "")
      Me.label1NAZIVBANKE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint373.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint373.Insets.Bottom = 1
      GridBagConstraint373.Insets.Left = 3
      GridBagConstraint373.Insets.Right = 5
      GridBagConstraint373.Insets.Top = 1
      GridBagConstraint373.OriginX = 0
      GridBagConstraint373.OriginY = 22
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), GridBagConstraint373)
      Me.label1NAZIVBANKE3.Location = New System.Drawing.Point(3, 552)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1NAZIVBANKE3.Name = "label1NAZIVBANKE3"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1NAZIVBANKE3, System.Windows.Forms.Control), "")
      Me.label1NAZIVBANKE3.Size = New System.Drawing.Size(263, 23)
      Me.label1NAZIVBANKE3.TabIndex = 1
      Me.label1NAZIVBANKE3.Tag = "labelNAZIVBANKE3"
      Me.label1NAZIVBANKE3.Text = "Naziv banke (3):"
      Appearance75.TextVAlignAsString = "Middle"
      Me.labelNAZIVBANKE3.Appearance = Appearance75
      Me.labelNAZIVBANKE3.BackColorInternal = System.Drawing.Color.Transparent
      Me.labelNAZIVBANKE3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE3"))
      errorProviderValidator1.SetDisplayName(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), "")
      Me.labelNAZIVBANKE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.labelNAZIVBANKE3.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint374.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint374.Insets.Bottom = 1
      GridBagConstraint374.Insets.Right = 3
      GridBagConstraint374.Insets.Top = 1
      GridBagConstraint374.OriginX = 1
      GridBagConstraint374.OriginY = 22
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), GridBagConstraint374)
      Me.labelNAZIVBANKE3.Location = New System.Drawing.Point(271, 552)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), New System.Drawing.Size(193, 20))
      Me.labelNAZIVBANKE3.Name = "labelNAZIVBANKE3"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), New System.Drawing.Size(193, 20))
      errorProviderValidator1.SetRegularExpression(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelNAZIVBANKE3, System.Windows.Forms.Control), "")
      Me.labelNAZIVBANKE3.Size = New System.Drawing.Size(193, 20)
      Me.labelNAZIVBANKE3.TabIndex = 22
      Me.labelNAZIVBANKE3.Tag = "NAZIVBANKE3"
      Appearance76.ForeColor = System.Drawing.Color.Black
      Appearance76.TextVAlignAsString = "Middle"
      Me.label1VBDIBANKE.Appearance = Appearance76
      Me.label1VBDIBANKE.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), "")
      Me.label1VBDIBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint375.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint375.Insets.Bottom = 1
      GridBagConstraint375.Insets.Left = 3
      GridBagConstraint375.Insets.Right = 5
      GridBagConstraint375.Insets.Top = 1
      GridBagConstraint375.OriginX = 0
      GridBagConstraint375.OriginY = 23
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), GridBagConstraint375)
      Me.label1VBDIBANKE.Location = New System.Drawing.Point(3, 577)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1VBDIBANKE.Name = "label1VBDIBANKE"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1VBDIBANKE, System.Windows.Forms.Control), "")
      Me.label1VBDIBANKE.Size = New System.Drawing.Size(263, 23)
      Me.label1VBDIBANKE.TabIndex = 1
      Me.label1VBDIBANKE.Tag = "labelVBDIBANKE"
      Me.label1VBDIBANKE.Text = "VBDI žiro računa banke:"
      Appearance77.TextVAlignAsString = "Middle"
      Me.labelVBDIBANKE.Appearance = Appearance77
      Me.labelVBDIBANKE.BackColorInternal = System.Drawing.Color.Transparent
      Me.labelVBDIBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.VBDIBANKE"))
      errorProviderValidator1.SetDisplayName(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), "")
      Me.labelVBDIBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.labelVBDIBANKE.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint376.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint376.Insets.Bottom = 1
      GridBagConstraint376.Insets.Right = 3
      GridBagConstraint376.Insets.Top = 1
      GridBagConstraint376.OriginX = 1
      GridBagConstraint376.OriginY = 23
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), GridBagConstraint376)
      Me.labelVBDIBANKE.Location = New System.Drawing.Point(271, 577)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), New System.Drawing.Size(94, 20))
      Me.labelVBDIBANKE.Name = "labelVBDIBANKE"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), New System.Drawing.Size(94, 20))
      errorProviderValidator1.SetRegularExpression(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelVBDIBANKE, System.Windows.Forms.Control), "")
      Me.labelVBDIBANKE.Size = New System.Drawing.Size(94, 20)
      Me.labelVBDIBANKE.TabIndex = 23
      Me.labelVBDIBANKE.Tag = "VBDIBANKE"
      Appearance78.ForeColor = System.Drawing.Color.Black
      Appearance78.TextVAlignAsString = "Middle"
      Me.label1ZRNBANKE.Appearance = Appearance78
      Me.label1ZRNBANKE.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), "")
      Me.label1ZRNBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint377.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint377.Insets.Bottom = 1
      GridBagConstraint377.Insets.Left = 3
      GridBagConstraint377.Insets.Right = 5
      GridBagConstraint377.Insets.Top = 1
      GridBagConstraint377.OriginX = 0
      GridBagConstraint377.OriginY = 24
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), GridBagConstraint377)
      Me.label1ZRNBANKE.Location = New System.Drawing.Point(3, 602)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1ZRNBANKE.Name = "label1ZRNBANKE"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1ZRNBANKE, System.Windows.Forms.Control), "")
      Me.label1ZRNBANKE.Size = New System.Drawing.Size(263, 23)
      Me.label1ZRNBANKE.TabIndex = 1
      Me.label1ZRNBANKE.Tag = "labelZRNBANKE"
      Me.label1ZRNBANKE.Text = "Broj žiro računa banke:"
      Appearance79.TextVAlignAsString = "Middle"
      Me.labelZRNBANKE.Appearance = Appearance79
      Me.labelZRNBANKE.BackColorInternal = System.Drawing.Color.Transparent
      Me.labelZRNBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.ZRNBANKE"))
      errorProviderValidator1.SetDisplayName(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), "")
      Me.labelZRNBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.labelZRNBANKE.ForeColor = System.Drawing.Color.MidnightBlue
      GridBagConstraint378.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint378.Insets.Bottom = 1
      GridBagConstraint378.Insets.Right = 3
      GridBagConstraint378.Insets.Top = 1
      GridBagConstraint378.OriginX = 1
      GridBagConstraint378.OriginY = 24
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), GridBagConstraint378)
      Me.labelZRNBANKE.Location = New System.Drawing.Point(271, 602)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), New System.Drawing.Size(90, 20))
      Me.labelZRNBANKE.Name = "labelZRNBANKE"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), New System.Drawing.Size(90, 20))
      errorProviderValidator1.SetRegularExpression(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.labelZRNBANKE, System.Windows.Forms.Control), "")
      Me.labelZRNBANKE.Size = New System.Drawing.Size(90, 20)
      Me.labelZRNBANKE.TabIndex = 24
      Me.labelZRNBANKE.Tag = "ZRNBANKE"
      Appearance80.ForeColor = System.Drawing.Color.Black
      Appearance80.TextVAlignAsString = "Middle"
      Me.label1TEKUCI.Appearance = Appearance80
      Me.label1TEKUCI.BackColorInternal = System.Drawing.Color.Transparent
      errorProviderValidator1.SetDisplayName(CType(Me.label1TEKUCI, System.Windows.Forms.Control), "")
      Me.label1TEKUCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      GridBagConstraint379.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
      GridBagConstraint379.Insets.Bottom = 1
      GridBagConstraint379.Insets.Left = 3
      GridBagConstraint379.Insets.Right = 5
      GridBagConstraint379.Insets.Top = 1
      GridBagConstraint379.OriginX = 0
      GridBagConstraint379.OriginY = 25
      Me.layoutManagerformRADNIK.SetGridBagConstraint(CType(Me.label1TEKUCI, System.Windows.Forms.Control), GridBagConstraint379)
      Me.label1TEKUCI.Location = New System.Drawing.Point(3, 627)
      Me.layoutManagerformRADNIK.SetMinimumSize(CType(Me.label1TEKUCI, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      Me.label1TEKUCI.Name = "label1TEKUCI"
      Me.layoutManagerformRADNIK.SetPreferredSize(CType(Me.label1TEKUCI, System.Windows.Forms.Control), New System.Drawing.Size(263, 23))
      errorProviderValidator1.SetRegularExpression(CType(Me.label1TEKUCI, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRegularExpressionMessage(CType(Me.label1TEKUCI, System.Windows.Forms.Control), "")
      errorProviderValidator1.SetRequired(CType(Me.label1TEKUCI, System.Windows.Forms.Control), False)
      errorProviderValidator1.SetRequiredMessage(CType(Me.label1TEKUCI, System.Windows.Forms.Control), "")
      Me.label1TEKUCI.Size = New System.Drawing.Size(263, 23)
      Me.label1TEKUCI.TabIndex = 1
      Me.label1TEKUCI.Tag = "labelTEKUCI"
      Me.label1TEKUCI.Text = "Tekući račun:"
      Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
      Appearance81.ForeColor = System.Drawing.Color.MidnightBlue
      Me.textTEKUCI.Appearance = Appearance81
      Me.textTEKUCI.BackColor = System.Drawing.SystemColors.ControlLightLight
      Me.textTEKUCI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.TEKUCI"))
      errorProviderValidator1.SetDisplayName(CType(Me.textTEKUCI, System.Windows.Forms.Control), "")
      Me.textTEKUCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
      Me.textTEKUCI.ForeColor = System.Drawing.Color.MidnightBlue
    End Sub

  End Class
