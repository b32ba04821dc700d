Imports ValleVan.Win.Helper
Imports ValleVan.Resources.ResStrings
Imports ValleVan.Resources.Base
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Resources.ResStrings.ApplicationMessages
Imports System.Windows.Forms

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()

        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButtonSTRUKAIDSTRUKA As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSTRUKAIDSTRUKA")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButtonTITULAIDTITULA As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonTITULAIDTITULA")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButtonBRACNOSTANJEIDBRACNOSTANJE As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBRACNOSTANJEIDBRACNOSTANJE")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButtonORGDIOIDORGDIO As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonORGDIOIDORGDIO")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextVAlignAsString = "Middle"
        Me.label1IDSTRUCNASPREMA.Appearance = Appearance13
        Me.label1IDSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDSTRUCNASPREMA, "")
        Me.label1IDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDSTRUCNASPREMA.Location = New System.Drawing.Point(6, 188)
        Me.label1IDSTRUCNASPREMA.Name = "label1IDSTRUCNASPREMA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDSTRUCNASPREMA, "")
        Me.label1IDSTRUCNASPREMA.Size = New System.Drawing.Size(158, 23)
        Me.label1IDSTRUCNASPREMA.TabIndex = 1
        Me.label1IDSTRUCNASPREMA.Tag = "labelIDSTRUCNASPREMA"
        Me.label1IDSTRUCNASPREMA.Text = "Stručna sprema:"
        Appearance14.TextVAlignAsString = "Middle"
        Me.labelNAZIVSTRUCNASPREMA.Appearance = Appearance14
        Me.labelNAZIVSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVSTRUCNASPREMA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.labelNAZIVSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(248, 190)
        Me.labelNAZIVSTRUCNASPREMA.Name = "labelNAZIVSTRUCNASPREMA"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.labelNAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(526, 20)
        Me.labelNAZIVSTRUCNASPREMA.TabIndex = 52
        Me.labelNAZIVSTRUCNASPREMA.Tag = "NAZIVSTRUCNASPREMA"
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextVAlignAsString = "Middle"
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Appearance = Appearance15
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Location = New System.Drawing.Point(6, 212)
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Name = "label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Size = New System.Drawing.Size(158, 23)
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.TabIndex = 1
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Tag = "labelPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text = "Potrebna stručna sprema:"
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Appearance = Appearance16
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Key = "editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Tag = "editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text = "..."
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ButtonsRight.Add(editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ContextMenu = Me.contextMenu1
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Location = New System.Drawing.Point(166, 214)
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.MaskInput = "{LOC}-nnnnn"
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Name = "textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Nullable = True
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Size = New System.Drawing.Size(60, 21)
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.TabIndex = 53
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Tag = "POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Appearance17.TextVAlignAsString = "Middle"
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Appearance = Appearance17
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(248, 214)
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Name = "labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA, "")
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(526, 20)
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.TabIndex = 54
        Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA.Tag = "POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextVAlignAsString = "Middle"
        Me.label1IDSTRUKA.Appearance = Appearance18
        Me.label1IDSTRUKA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDSTRUKA, "")
        Me.label1IDSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDSTRUKA.Location = New System.Drawing.Point(6, 236)
        Me.label1IDSTRUKA.Name = "label1IDSTRUKA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDSTRUKA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDSTRUKA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDSTRUKA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDSTRUKA, "")
        Me.label1IDSTRUKA.Size = New System.Drawing.Size(158, 23)
        Me.label1IDSTRUKA.TabIndex = 1
        Me.label1IDSTRUKA.Tag = "labelIDSTRUKA"
        Me.label1IDSTRUKA.Text = "Struka:"
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDSTRUKA.Appearance = Appearance19
        Me.textIDSTRUKA.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonSTRUKAIDSTRUKA.Key = "editorButtonSTRUKAIDSTRUKA"
        editorButtonSTRUKAIDSTRUKA.Tag = "editorButtonSTRUKAIDSTRUKA"
        editorButtonSTRUKAIDSTRUKA.Text = "..."
        Me.textIDSTRUKA.ButtonsRight.Add(editorButtonSTRUKAIDSTRUKA)
        Me.textIDSTRUKA.ContextMenu = Me.contextMenu1
        Me.textIDSTRUKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDSTRUKA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDSTRUKA, "")
        Me.textIDSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDSTRUKA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDSTRUKA.Location = New System.Drawing.Point(166, 238)
        Me.textIDSTRUKA.MaskInput = "{LOC}-nnnnn"
        Me.textIDSTRUKA.Name = "textIDSTRUKA"
        Me.textIDSTRUKA.Nullable = True
        Me.textIDSTRUKA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDSTRUKA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDSTRUKA, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDSTRUKA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDSTRUKA, "")
        Me.textIDSTRUKA.Size = New System.Drawing.Size(60, 21)
        Me.textIDSTRUKA.TabIndex = 55
        Me.textIDSTRUKA.Tag = "IDSTRUKA"
        Appearance21.TextVAlignAsString = "Middle"
        Me.labelNAZIVSTRUKA.Appearance = Appearance21
        Me.labelNAZIVSTRUKA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVSTRUKA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVSTRUKA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVSTRUKA, "")
        Me.labelNAZIVSTRUKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVSTRUKA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVSTRUKA.Location = New System.Drawing.Point(248, 238)
        Me.labelNAZIVSTRUKA.Name = "labelNAZIVSTRUKA"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVSTRUKA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVSTRUKA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVSTRUKA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVSTRUKA, "")
        Me.labelNAZIVSTRUKA.Size = New System.Drawing.Size(526, 20)
        Me.labelNAZIVSTRUKA.TabIndex = 56
        Me.labelNAZIVSTRUKA.Tag = "NAZIVSTRUKA"
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextVAlignAsString = "Middle"
        Me.label1BROJMIROVINSKOG.Appearance = Appearance22
        Me.label1BROJMIROVINSKOG.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1BROJMIROVINSKOG, "")
        Me.label1BROJMIROVINSKOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1BROJMIROVINSKOG.Location = New System.Drawing.Point(6, 22)
        Me.label1BROJMIROVINSKOG.Name = "label1BROJMIROVINSKOG"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1BROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1BROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRequired(Me.label1BROJMIROVINSKOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1BROJMIROVINSKOG, "")
        Me.label1BROJMIROVINSKOG.Size = New System.Drawing.Size(158, 23)
        Me.label1BROJMIROVINSKOG.TabIndex = 1
        Me.label1BROJMIROVINSKOG.Tag = "labelBROJMIROVINSKOG"
        Me.label1BROJMIROVINSKOG.Text = "Broj mirovinskog osiguranja:"
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJMIROVINSKOG.Appearance = Appearance23
        Me.textBROJMIROVINSKOG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textBROJMIROVINSKOG.ContextMenu = Me.contextMenu1
        Me.textBROJMIROVINSKOG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.BROJMIROVINSKOG"))
        Me.errorProviderValidator1.SetDisplayName(Me.textBROJMIROVINSKOG, "")
        Me.textBROJMIROVINSKOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textBROJMIROVINSKOG.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJMIROVINSKOG.Location = New System.Drawing.Point(166, 24)
        Me.textBROJMIROVINSKOG.MaxLength = 50
        Me.textBROJMIROVINSKOG.Name = "textBROJMIROVINSKOG"
        Me.errorProviderValidator1.SetRegularExpression(Me.textBROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textBROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRequired(Me.textBROJMIROVINSKOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textBROJMIROVINSKOG, "")
        Me.textBROJMIROVINSKOG.Size = New System.Drawing.Size(292, 21)
        Me.textBROJMIROVINSKOG.TabIndex = 42
        Me.textBROJMIROVINSKOG.Tag = "BROJMIROVINSKOG"
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.TextVAlignAsString = "Middle"
        Me.label1BROJZDRAVSTVENOG.Appearance = Appearance24
        Me.label1BROJZDRAVSTVENOG.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1BROJZDRAVSTVENOG, "")
        Me.label1BROJZDRAVSTVENOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1BROJZDRAVSTVENOG.Location = New System.Drawing.Point(6, 46)
        Me.label1BROJZDRAVSTVENOG.Name = "label1BROJZDRAVSTVENOG"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1BROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1BROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRequired(Me.label1BROJZDRAVSTVENOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1BROJZDRAVSTVENOG, "")
        Me.label1BROJZDRAVSTVENOG.Size = New System.Drawing.Size(158, 23)
        Me.label1BROJZDRAVSTVENOG.TabIndex = 1
        Me.label1BROJZDRAVSTVENOG.Tag = "labelBROJZDRAVSTVENOG"
        Me.label1BROJZDRAVSTVENOG.Text = "Broj zdravstvenog osiguranja:"
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextVAlignAsString = "Middle"
        Me.label1IDBRACNOSTANJE.Appearance = Appearance25
        Me.label1IDBRACNOSTANJE.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDBRACNOSTANJE, "")
        Me.label1IDBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDBRACNOSTANJE.Location = New System.Drawing.Point(6, 260)
        Me.label1IDBRACNOSTANJE.Name = "label1IDBRACNOSTANJE"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDBRACNOSTANJE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDBRACNOSTANJE, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDBRACNOSTANJE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDBRACNOSTANJE, "")
        Me.label1IDBRACNOSTANJE.Size = New System.Drawing.Size(158, 23)
        Me.label1IDBRACNOSTANJE.TabIndex = 1
        Me.label1IDBRACNOSTANJE.Tag = "labelIDBRACNOSTANJE"
        Me.label1IDBRACNOSTANJE.Text = "Bračno stanje:"
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJZDRAVSTVENOG.Appearance = Appearance20
        Me.textBROJZDRAVSTVENOG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textBROJZDRAVSTVENOG.ContextMenu = Me.contextMenu1
        Me.textBROJZDRAVSTVENOG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.BROJZDRAVSTVENOG"))
        Me.errorProviderValidator1.SetDisplayName(Me.textBROJZDRAVSTVENOG, "")
        Me.textBROJZDRAVSTVENOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textBROJZDRAVSTVENOG.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJZDRAVSTVENOG.Location = New System.Drawing.Point(166, 48)
        Me.textBROJZDRAVSTVENOG.MaxLength = 50
        Me.textBROJZDRAVSTVENOG.Name = "textBROJZDRAVSTVENOG"
        Me.errorProviderValidator1.SetRegularExpression(Me.textBROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textBROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRequired(Me.textBROJZDRAVSTVENOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textBROJZDRAVSTVENOG, "")
        Me.textBROJZDRAVSTVENOG.Size = New System.Drawing.Size(292, 21)
        Me.textBROJZDRAVSTVENOG.TabIndex = 43
        Me.textBROJZDRAVSTVENOG.Tag = "BROJZDRAVSTVENOG"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.label1MBO.Appearance = Appearance5
        Me.label1MBO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1MBO, "")
        Me.label1MBO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1MBO.Location = New System.Drawing.Point(6, 70)
        Me.label1MBO.Name = "label1MBO"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1MBO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1MBO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1MBO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1MBO, "")
        Me.label1MBO.Size = New System.Drawing.Size(158, 23)
        Me.label1MBO.TabIndex = 1
        Me.label1MBO.Tag = "labelMBO"
        Me.label1MBO.Text = "Matični broj osiguranika:"
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textMBO.Appearance = Appearance4
        Me.textMBO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textMBO.ContextMenu = Me.contextMenu1
        Me.textMBO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.MBO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textMBO, "")
        Me.textMBO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textMBO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textMBO.Location = New System.Drawing.Point(166, 72)
        Me.textMBO.MaxLength = 50
        Me.textMBO.Name = "textMBO"
        Me.errorProviderValidator1.SetRegularExpression(Me.textMBO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textMBO, "")
        Me.errorProviderValidator1.SetRequired(Me.textMBO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textMBO, "")
        Me.textMBO.Size = New System.Drawing.Size(292, 21)
        Me.textMBO.TabIndex = 44
        Me.textMBO.Tag = "MBO"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.label1IDTITULA.Appearance = Appearance6
        Me.label1IDTITULA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDTITULA, "")
        Me.label1IDTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDTITULA.Location = New System.Drawing.Point(6, 116)
        Me.label1IDTITULA.Name = "label1IDTITULA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDTITULA, "")
        Me.label1IDTITULA.Size = New System.Drawing.Size(158, 23)
        Me.label1IDTITULA.TabIndex = 1
        Me.label1IDTITULA.Tag = "labelIDTITULA"
        Me.label1IDTITULA.Text = "Titula:"
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDTITULA.Appearance = Appearance7
        Me.textIDTITULA.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonTITULAIDTITULA.Key = "editorButtonTITULAIDTITULA"
        editorButtonTITULAIDTITULA.Tag = "editorButtonTITULAIDTITULA"
        editorButtonTITULAIDTITULA.Text = "..."
        Me.textIDTITULA.ButtonsRight.Add(editorButtonTITULAIDTITULA)
        Me.textIDTITULA.ContextMenu = Me.contextMenu1
        Me.textIDTITULA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDTITULA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDTITULA, "")
        Me.textIDTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDTITULA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDTITULA.Location = New System.Drawing.Point(166, 118)
        Me.textIDTITULA.MaskInput = "{LOC}-nnnnn"
        Me.textIDTITULA.Name = "textIDTITULA"
        Me.textIDTITULA.Nullable = True
        Me.textIDTITULA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDTITULA, "")
        Me.textIDTITULA.Size = New System.Drawing.Size(60, 21)
        Me.textIDTITULA.TabIndex = 45
        Me.textIDTITULA.Tag = "IDTITULA"
        Appearance8.TextVAlignAsString = "Middle"
        Me.labelNAZIVTITULA.Appearance = Appearance8
        Me.labelNAZIVTITULA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVTITULA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVTITULA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVTITULA, "")
        Me.labelNAZIVTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVTITULA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVTITULA.Location = New System.Drawing.Point(248, 118)
        Me.labelNAZIVTITULA.Name = "labelNAZIVTITULA"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVTITULA, "")
        Me.labelNAZIVTITULA.Size = New System.Drawing.Size(526, 20)
        Me.labelNAZIVTITULA.TabIndex = 46
        Me.labelNAZIVTITULA.Tag = "NAZIVTITULA"
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBRACNOSTANJE.Appearance = Appearance9
        Me.textIDBRACNOSTANJE.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonBRACNOSTANJEIDBRACNOSTANJE.Key = "editorButtonBRACNOSTANJEIDBRACNOSTANJE"
        editorButtonBRACNOSTANJEIDBRACNOSTANJE.Tag = "editorButtonBRACNOSTANJEIDBRACNOSTANJE"
        editorButtonBRACNOSTANJEIDBRACNOSTANJE.Text = "..."
        Me.textIDBRACNOSTANJE.ButtonsRight.Add(editorButtonBRACNOSTANJEIDBRACNOSTANJE)
        Me.textIDBRACNOSTANJE.ContextMenu = Me.contextMenu1
        Me.textIDBRACNOSTANJE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDBRACNOSTANJE"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDBRACNOSTANJE, "")
        Me.textIDBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDBRACNOSTANJE.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBRACNOSTANJE.Location = New System.Drawing.Point(166, 262)
        Me.textIDBRACNOSTANJE.MaskInput = "{LOC}-nnnnn"
        Me.textIDBRACNOSTANJE.Name = "textIDBRACNOSTANJE"
        Me.textIDBRACNOSTANJE.Nullable = True
        Me.textIDBRACNOSTANJE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDBRACNOSTANJE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBRACNOSTANJE, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDBRACNOSTANJE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBRACNOSTANJE, "")
        Me.textIDBRACNOSTANJE.Size = New System.Drawing.Size(60, 21)
        Me.textIDBRACNOSTANJE.TabIndex = 57
        Me.textIDBRACNOSTANJE.Tag = "IDBRACNOSTANJE"
        Appearance3.TextVAlignAsString = "Middle"
        Me.labelNAZIVBRACNOSTANJE.Appearance = Appearance3
        Me.labelNAZIVBRACNOSTANJE.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVBRACNOSTANJE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBRACNOSTANJE"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVBRACNOSTANJE, "")
        Me.labelNAZIVBRACNOSTANJE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVBRACNOSTANJE.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVBRACNOSTANJE.Location = New System.Drawing.Point(248, 262)
        Me.labelNAZIVBRACNOSTANJE.Name = "labelNAZIVBRACNOSTANJE"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVBRACNOSTANJE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVBRACNOSTANJE, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVBRACNOSTANJE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVBRACNOSTANJE, "")
        Me.labelNAZIVBRACNOSTANJE.Size = New System.Drawing.Size(526, 20)
        Me.labelNAZIVBRACNOSTANJE.TabIndex = 58
        Me.labelNAZIVBRACNOSTANJE.Tag = "NAZIVBRACNOSTANJE"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextVAlignAsString = "Middle"
        Me.label1IDORGDIO.Appearance = Appearance10
        Me.label1IDORGDIO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDORGDIO, "")
        Me.label1IDORGDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDORGDIO.Location = New System.Drawing.Point(6, 140)
        Me.label1IDORGDIO.Name = "label1IDORGDIO"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDORGDIO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDORGDIO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDORGDIO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDORGDIO, "")
        Me.label1IDORGDIO.Size = New System.Drawing.Size(158, 23)
        Me.label1IDORGDIO.TabIndex = 1
        Me.label1IDORGDIO.Tag = "labelIDORGDIO"
        Me.label1IDORGDIO.Text = "Organizacijska jedinica:"
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDORGDIO.Appearance = Appearance11
        Me.textIDORGDIO.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButtonORGDIOIDORGDIO.Key = "editorButtonORGDIOIDORGDIO"
        editorButtonORGDIOIDORGDIO.Tag = "editorButtonORGDIOIDORGDIO"
        editorButtonORGDIOIDORGDIO.Text = "..."
        Me.textIDORGDIO.ButtonsRight.Add(editorButtonORGDIOIDORGDIO)
        Me.textIDORGDIO.ContextMenu = Me.contextMenu1
        Me.textIDORGDIO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDORGDIO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDORGDIO, "")
        Me.textIDORGDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDORGDIO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDORGDIO.Location = New System.Drawing.Point(166, 142)
        Me.textIDORGDIO.MaskInput = "{LOC}-nnnnn"
        Me.textIDORGDIO.Name = "textIDORGDIO"
        Me.textIDORGDIO.Nullable = True
        Me.textIDORGDIO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDORGDIO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDORGDIO, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDORGDIO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDORGDIO, "")
        Me.textIDORGDIO.Size = New System.Drawing.Size(60, 21)
        Me.textIDORGDIO.TabIndex = 47
        Me.textIDORGDIO.Tag = "IDORGDIO"
        Appearance12.TextVAlignAsString = "Middle"
        Me.labelORGANIZACIJSKIDIO.Appearance = Appearance12
    End Sub
End Class
