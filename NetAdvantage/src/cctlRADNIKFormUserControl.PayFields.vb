Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    'Windows Form Designer generated code
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.textIDBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDBANKE"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDBANKE, "")
        Me.textIDBANKE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDBANKE.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBANKE.Location = New System.Drawing.Point(160, 304)
        Me.textIDBANKE.MaskInput = "{LOC}-nnnnn"
        Me.textIDBANKE.Name = "textIDBANKE"
        Me.textIDBANKE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDBANKE, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBANKE, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDBANKE, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBANKE, "")
        Me.textIDBANKE.Size = New System.Drawing.Size(68, 21)
        Me.textIDBANKE.TabIndex = 18
        Me.textIDBANKE.Tag = "IDBANKE"
        Appearance1.TextVAlignAsString = "Middle"
        Me.labelNAZIVBANKE1.Appearance = Appearance1
        Me.labelNAZIVBANKE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVBANKE1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE1"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVBANKE1, "")
        Me.labelNAZIVBANKE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVBANKE1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVBANKE1.Location = New System.Drawing.Point(248, 306)
        Me.labelNAZIVBANKE1.Name = "labelNAZIVBANKE1"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVBANKE1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVBANKE1, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVBANKE1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVBANKE1, "")
        Me.labelNAZIVBANKE1.Size = New System.Drawing.Size(190, 20)
        Me.labelNAZIVBANKE1.TabIndex = 19
        Me.labelNAZIVBANKE1.Tag = "NAZIVBANKE1"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextVAlignAsString = "Middle"
        Me.label1TEKUCI.Appearance = Appearance2
        Me.label1TEKUCI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1TEKUCI, "")
        Me.label1TEKUCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1TEKUCI.Location = New System.Drawing.Point(6, 326)
        Me.label1TEKUCI.Name = "label1TEKUCI"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1TEKUCI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1TEKUCI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1TEKUCI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1TEKUCI, "")
        Me.label1TEKUCI.Size = New System.Drawing.Size(152, 23)
        Me.label1TEKUCI.TabIndex = 1
        Me.label1TEKUCI.Tag = "labelTEKUCI"
        Me.label1TEKUCI.Text = "Tekući račun:"
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTEKUCI.Appearance = Appearance3
        Me.textTEKUCI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTEKUCI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.TEKUCI"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTEKUCI, "")
        Me.textTEKUCI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTEKUCI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTEKUCI.Location = New System.Drawing.Point(160, 328)
        Me.textTEKUCI.MaxLength = 10
        Me.textTEKUCI.Name = "textTEKUCI"
        Me.errorProviderValidator1.SetRegularExpression(Me.textTEKUCI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTEKUCI, "")
        Me.errorProviderValidator1.SetRequired(Me.textTEKUCI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTEKUCI, "")
        Me.textTEKUCI.Size = New System.Drawing.Size(100, 21)
        Me.textTEKUCI.TabIndex = 20
        Me.textTEKUCI.Tag = "TEKUCI"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextVAlignAsString = "Middle"
        Me.label1ZBIRNINETO.Appearance = Appearance4
        Me.label1ZBIRNINETO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1ZBIRNINETO, "")
        Me.label1ZBIRNINETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1ZBIRNINETO.Location = New System.Drawing.Point(6, 350)
        Me.label1ZBIRNINETO.Name = "label1ZBIRNINETO"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1ZBIRNINETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1ZBIRNINETO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1ZBIRNINETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1ZBIRNINETO, "")
        Me.label1ZBIRNINETO.Size = New System.Drawing.Size(152, 23)
        Me.label1ZBIRNINETO.TabIndex = 1
        Me.label1ZBIRNINETO.Tag = "labelZBIRNINETO"
        Me.label1ZBIRNINETO.Text = "Uključen u zbirni neto:"
        Me.checkZBIRNINETO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.checkZBIRNINETO, "")
        Me.checkZBIRNINETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.checkZBIRNINETO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.checkZBIRNINETO.Location = New System.Drawing.Point(162, 354)
        Me.checkZBIRNINETO.Name = "checkZBIRNINETO"
        Me.errorProviderValidator1.SetRegularExpression(Me.checkZBIRNINETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.checkZBIRNINETO, "")
        Me.errorProviderValidator1.SetRequired(Me.checkZBIRNINETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.checkZBIRNINETO, "")
        Me.checkZBIRNINETO.Size = New System.Drawing.Size(13, 13)
        Me.checkZBIRNINETO.TabIndex = 21
        Me.checkZBIRNINETO.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsRADNIKDataSet1, "RADNIK.ZBIRNINETO"))
        Me.checkZBIRNINETO.Tag = "ZBIRNINETO"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.label1SIFRAOPISAPLACANJANETO.Appearance = Appearance5
        Me.label1SIFRAOPISAPLACANJANETO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.label1SIFRAOPISAPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1SIFRAOPISAPLACANJANETO.Location = New System.Drawing.Point(6, 374)
        Me.label1SIFRAOPISAPLACANJANETO.Name = "label1SIFRAOPISAPLACANJANETO"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1SIFRAOPISAPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1SIFRAOPISAPLACANJANETO, "")
        Me.label1SIFRAOPISAPLACANJANETO.Size = New System.Drawing.Size(152, 23)
        Me.label1SIFRAOPISAPLACANJANETO.TabIndex = 1
        Me.label1SIFRAOPISAPLACANJANETO.Tag = "labelSIFRAOPISAPLACANJANETO"
        Me.label1SIFRAOPISAPLACANJANETO.Text = "Šifra i opis plaćanja:"
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textSIFRAOPISAPLACANJANETO.Appearance = Appearance6
        Me.textSIFRAOPISAPLACANJANETO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textSIFRAOPISAPLACANJANETO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.SIFRAOPISAPLACANJANETO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.textSIFRAOPISAPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textSIFRAOPISAPLACANJANETO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textSIFRAOPISAPLACANJANETO.Location = New System.Drawing.Point(160, 376)
        Me.textSIFRAOPISAPLACANJANETO.MaxLength = 2
        Me.textSIFRAOPISAPLACANJANETO.Name = "textSIFRAOPISAPLACANJANETO"
        Me.errorProviderValidator1.SetRegularExpression(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.textSIFRAOPISAPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textSIFRAOPISAPLACANJANETO, "")
        Me.textSIFRAOPISAPLACANJANETO.Size = New System.Drawing.Size(27, 21)
        Me.textSIFRAOPISAPLACANJANETO.TabIndex = 22
        Me.textSIFRAOPISAPLACANJANETO.Tag = "SIFRAOPISAPLACANJANETO"
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOPISPLACANJANETO.Appearance = Appearance7
        Me.textOPISPLACANJANETO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textOPISPLACANJANETO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.OPISPLACANJANETO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textOPISPLACANJANETO, "")
        Me.textOPISPLACANJANETO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textOPISPLACANJANETO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textOPISPLACANJANETO.Location = New System.Drawing.Point(216, 376)
        Me.textOPISPLACANJANETO.MaxLength = 36
        Me.textOPISPLACANJANETO.Name = "textOPISPLACANJANETO"
        Me.errorProviderValidator1.SetRegularExpression(Me.textOPISPLACANJANETO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textOPISPLACANJANETO, "")
        Me.errorProviderValidator1.SetRequired(Me.textOPISPLACANJANETO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textOPISPLACANJANETO, "")
        Me.textOPISPLACANJANETO.Size = New System.Drawing.Size(386, 21)
        Me.textOPISPLACANJANETO.TabIndex = 23
        Me.textOPISPLACANJANETO.Tag = "OPISPLACANJANETO"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextVAlignAsString = "Middle"
        Me.label1TJEDNIFONDSATI.Appearance = Appearance8
        Me.label1TJEDNIFONDSATI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1TJEDNIFONDSATI, "")
        Me.label1TJEDNIFONDSATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1TJEDNIFONDSATI.Location = New System.Drawing.Point(6, 420)
        Me.label1TJEDNIFONDSATI.Name = "label1TJEDNIFONDSATI"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1TJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1TJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1TJEDNIFONDSATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1TJEDNIFONDSATI, "")
        Me.label1TJEDNIFONDSATI.Size = New System.Drawing.Size(152, 23)
        Me.label1TJEDNIFONDSATI.TabIndex = 1
        Me.label1TJEDNIFONDSATI.Tag = "labelTJEDNIFONDSATI"
        Me.label1TJEDNIFONDSATI.Text = "Tjedni fond sati (za obračun):"
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTJEDNIFONDSATI.Appearance = Appearance9
        Me.textTJEDNIFONDSATI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTJEDNIFONDSATI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.TJEDNIFONDSATI"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTJEDNIFONDSATI, "")
        Me.textTJEDNIFONDSATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTJEDNIFONDSATI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTJEDNIFONDSATI.Location = New System.Drawing.Point(160, 422)
        Me.textTJEDNIFONDSATI.MaskInput = "{LOC}-nnn.nn"
        Me.textTJEDNIFONDSATI.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textTJEDNIFONDSATI.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textTJEDNIFONDSATI.Name = "textTJEDNIFONDSATI"
        Me.textTJEDNIFONDSATI.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textTJEDNIFONDSATI.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textTJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTJEDNIFONDSATI, "")
        Me.errorProviderValidator1.SetRequired(Me.textTJEDNIFONDSATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTJEDNIFONDSATI, "")
        Me.textTJEDNIFONDSATI.Size = New System.Drawing.Size(43, 21)
        Me.textTJEDNIFONDSATI.TabIndex = 24
        Me.textTJEDNIFONDSATI.Tag = "TJEDNIFONDSATI"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextVAlignAsString = "Middle"
        Me.label1KOEFICIJENT.Appearance = Appearance10
        Me.label1KOEFICIJENT.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1KOEFICIJENT, "")
        Me.label1KOEFICIJENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1KOEFICIJENT.Location = New System.Drawing.Point(6, 444)
        Me.label1KOEFICIJENT.Name = "label1KOEFICIJENT"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1KOEFICIJENT, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1KOEFICIJENT, "")
        Me.errorProviderValidator1.SetRequired(Me.label1KOEFICIJENT, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1KOEFICIJENT, "")
        Me.label1KOEFICIJENT.Size = New System.Drawing.Size(152, 23)
        Me.label1KOEFICIJENT.TabIndex = 1
        Me.label1KOEFICIJENT.Tag = "labelKOEFICIJENT"
        Me.label1KOEFICIJENT.Text = "Koeficijent:"
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textKOEFICIJENT.Appearance = Appearance11
        Me.textKOEFICIJENT.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textKOEFICIJENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.KOEFICIJENT"))
        Me.errorProviderValidator1.SetDisplayName(Me.textKOEFICIJENT, "")
        Me.textKOEFICIJENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textKOEFICIJENT.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textKOEFICIJENT.Location = New System.Drawing.Point(160, 444)
        Me.textKOEFICIJENT.MaskInput = "{LOC}-nnnnnnn.nnnnnnnnn"
        Me.textKOEFICIJENT.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textKOEFICIJENT.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textKOEFICIJENT.Name = "textKOEFICIJENT"
        Me.textKOEFICIJENT.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textKOEFICIJENT.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textKOEFICIJENT, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textKOEFICIJENT, "")
        Me.errorProviderValidator1.SetRequired(Me.textKOEFICIJENT, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textKOEFICIJENT, "")
        Me.textKOEFICIJENT.Size = New System.Drawing.Size(102, 21)
        Me.textKOEFICIJENT.TabIndex = 25
        Me.textKOEFICIJENT.Tag = "KOEFICIJENT"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextVAlignAsString = "Middle"
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Appearance = Appearance12
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Location = New System.Drawing.Point(504, 444)
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Name = "label1POSTOTAKOSLOBODJENJAODPOREZA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1POSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Size = New System.Drawing.Size(224, 23)
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.TabIndex = 1
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Tag = "labelPOSTOTAKOSLOBODJENJAODPOREZA"
        Me.label1POSTOTAKOSLOBODJENJAODPOREZA.Text = "Postotak oslobođenja od poreza (HRVI, ...):"
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Appearance = Appearance13
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.POSTOTAKOSLOBODJENJAODPOREZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Location = New System.Drawing.Point(730, 446)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.MaskInput = "{LOC}-nnn.nn"
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Name = "textPOSTOTAKOSLOBODJENJAODPOREZA"
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, "")
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Size = New System.Drawing.Size(43, 21)
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.TabIndex = 26
        Me.textPOSTOTAKOSLOBODJENJAODPOREZA.Tag = "POSTOTAKOSLOBODJENJAODPOREZA"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextVAlignAsString = "Middle"
        Me.label1IPIDENTIFIKATOR.Appearance = Appearance14
        Me.label1IPIDENTIFIKATOR.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IPIDENTIFIKATOR, "")
        Me.label1IPIDENTIFIKATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IPIDENTIFIKATOR.Location = New System.Drawing.Point(6, 514)
        Me.label1IPIDENTIFIKATOR.Name = "label1IPIDENTIFIKATOR"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IPIDENTIFIKATOR, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IPIDENTIFIKATOR, "")
        Me.label1IPIDENTIFIKATOR.Size = New System.Drawing.Size(152, 23)
        Me.label1IPIDENTIFIKATOR.TabIndex = 1
        Me.label1IPIDENTIFIKATOR.Tag = "labelIPIDENTIFIKATOR"
        Me.label1IPIDENTIFIKATOR.Text = "Identifikator IP obrasca:"
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIPIDENTIFIKATOR.Appearance = Appearance15
        Me.textIPIDENTIFIKATOR.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIPIDENTIFIKATOR.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.IPIDENTIFIKATOR"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIPIDENTIFIKATOR, "")
        Me.textIPIDENTIFIKATOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIPIDENTIFIKATOR.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIPIDENTIFIKATOR.Location = New System.Drawing.Point(160, 514)
        Me.textIPIDENTIFIKATOR.MaxLength = 2
        Me.textIPIDENTIFIKATOR.Name = "textIPIDENTIFIKATOR"
        Me.errorProviderValidator1.SetRegularExpression(Me.textIPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIPIDENTIFIKATOR, "")
        Me.errorProviderValidator1.SetRequired(Me.textIPIDENTIFIKATOR, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIPIDENTIFIKATOR, "")
        Me.textIPIDENTIFIKATOR.Size = New System.Drawing.Size(26, 21)
        Me.textIPIDENTIFIKATOR.TabIndex = 28
        Me.textIPIDENTIFIKATOR.Tag = "IPIDENTIFIKATOR"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextVAlignAsString = "Middle"
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Appearance = Appearance16
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Location = New System.Drawing.Point(6, 468)
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Name = "label1UZIMAUOBZIROSNOVICEDOPRINOSA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA, "")
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Size = New System.Drawing.Size(494, 23)
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.TabIndex = 1
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Tag = "labelUZIMAUOBZIROSNOVICEDOPRINOSA"
        Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA.Text = "Korištenje min. i maks. osnovice za obračun doprinosa (ukoliko se radniku obračuna" & _
            " manja plaća):"
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.errorProviderValidator1.SetDisplayName(Me.UltraTabPageControl2, "")
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraTabPageControl2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraTabPageControl2, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraTabPageControl2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraTabPageControl2, "")
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(784, 545)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.textRADNISTAZDANASMJESECI)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.textRADNISTAZDANASDANA)
        Me.Panel2.Controls.Add(Me.textRADNISTAZDANASGODINA)
        Me.Panel2.Controls.Add(Me.LabelWithDivider15)
        Me.Panel2.Controls.Add(Me.LabelWithDivider12)
        Me.Panel2.Controls.Add(Me.LabelWithDivider11)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.LabelWithDivider10)
        Me.Panel2.Controls.Add(Me.LabelWithDivider9)
        Me.Panel2.Controls.Add(Me.LabelWithDivider8)
        Me.Panel2.Controls.Add(Me.labelNAZIVBENEFICIRANI)
        Me.Panel2.Controls.Add(Me.label1DATUMPRESTANKARADNOGODNOSA)
        Me.Panel2.Controls.Add(Me.datePickerDATUMPRESTANKARADNOGODNOSA)
        Me.Panel2.Controls.Add(Me.label1TJEDNIFONDSATISTAZ)
        Me.Panel2.Controls.Add(Me.textTJEDNIFONDSATISTAZ)
        Me.Panel2.Controls.Add(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI)
        Me.Panel2.Controls.Add(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI)
        Me.Panel2.Controls.Add(Me.label1GODINESTAZA)
        Me.Panel2.Controls.Add(Me.label1MJESECISTAZA)
        Me.Panel2.Controls.Add(Me.textMJESECISTAZA)
        Me.Panel2.Controls.Add(Me.label1DANISTAZA)
        Me.Panel2.Controls.Add(Me.textDANISTAZA)
        Me.Panel2.Controls.Add(Me.label1IDBENEFICIRANI)
        Me.Panel2.Controls.Add(Me.textIDBENEFICIRANI)
        Me.Panel2.Controls.Add(Me.textGODINESTAZA)
        Me.errorProviderValidator1.SetDisplayName(Me.Panel2, "")
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.errorProviderValidator1.SetRegularExpression(Me.Panel2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Panel2, "")
        Me.errorProviderValidator1.SetRequired(Me.Panel2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.Panel2, "")
        Me.Panel2.Size = New System.Drawing.Size(784, 545)
        Me.Panel2.TabIndex = 0
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance17
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel2, "")
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 160)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel2, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel2, "")
        Me.UltraLabel2.Size = New System.Drawing.Size(256, 23)
        Me.UltraLabel2.TabIndex = 81
        Me.UltraLabel2.Tag = "labelGODINESTAZA"
        Me.UltraLabel2.Text = "Radnog staža na današnji datum:"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel3, "")
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel3.Location = New System.Drawing.Point(294, 160)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel3, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel3, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel3, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel3, "")
        Me.UltraLabel3.Size = New System.Drawing.Size(44, 23)
        Me.UltraLabel3.TabIndex = 77
        Me.UltraLabel3.Tag = "labelGODINESTAZA"
        Me.UltraLabel3.Text = "godina"
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance19
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel4, "")
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel4.Location = New System.Drawing.Point(374, 160)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel4, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel4, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel4, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel4, "")
        Me.UltraLabel4.Size = New System.Drawing.Size(50, 23)
        Me.UltraLabel4.TabIndex = 75
        Me.UltraLabel4.Tag = "labelMJESECISTAZA"
        Me.UltraLabel4.Text = "mjeseci i "
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNISTAZDANASMJESECI.Appearance = Appearance20
        Me.textRADNISTAZDANASMJESECI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.textRADNISTAZDANASMJESECI, "")
        Me.textRADNISTAZDANASMJESECI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textRADNISTAZDANASMJESECI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNISTAZDANASMJESECI.Location = New System.Drawing.Point(344, 162)
        Me.textRADNISTAZDANASMJESECI.MaskInput = "{LOC}-nn"
        Me.textRADNISTAZDANASMJESECI.Name = "textRADNISTAZDANASMJESECI"
        Me.textRADNISTAZDANASMJESECI.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textRADNISTAZDANASMJESECI.ReadOnly = True
        Me.errorProviderValidator1.SetRegularExpression(Me.textRADNISTAZDANASMJESECI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textRADNISTAZDANASMJESECI, "")
        Me.errorProviderValidator1.SetRequired(Me.textRADNISTAZDANASMJESECI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textRADNISTAZDANASMJESECI, "")
        Me.textRADNISTAZDANASMJESECI.Size = New System.Drawing.Size(28, 21)
        Me.textRADNISTAZDANASMJESECI.TabIndex = 79
        Me.textRADNISTAZDANASMJESECI.TabStop = False
        Me.textRADNISTAZDANASMJESECI.Tag = ""
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel5, "")
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel5.Location = New System.Drawing.Point(466, 160)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel5, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel5, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel5, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel5, "")
        Me.UltraLabel5.Size = New System.Drawing.Size(38, 23)
        Me.UltraLabel5.TabIndex = 76
        Me.UltraLabel5.Tag = "labelDANISTAZA"
        Me.UltraLabel5.Text = "dana"
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNISTAZDANASDANA.Appearance = Appearance22
        Me.textRADNISTAZDANASDANA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.textRADNISTAZDANASDANA, "")
        Me.textRADNISTAZDANASDANA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textRADNISTAZDANASDANA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNISTAZDANASDANA.Location = New System.Drawing.Point(430, 162)
        Me.textRADNISTAZDANASDANA.MaskInput = "{LOC}-nnn"
        Me.textRADNISTAZDANASDANA.Name = "textRADNISTAZDANASDANA"
        Me.textRADNISTAZDANASDANA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textRADNISTAZDANASDANA.ReadOnly = True
        Me.errorProviderValidator1.SetRegularExpression(Me.textRADNISTAZDANASDANA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textRADNISTAZDANASDANA, "")
        Me.errorProviderValidator1.SetRequired(Me.textRADNISTAZDANASDANA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textRADNISTAZDANASDANA, "")
        Me.textRADNISTAZDANASDANA.Size = New System.Drawing.Size(34, 21)
        Me.textRADNISTAZDANASDANA.TabIndex = 80
        Me.textRADNISTAZDANASDANA.TabStop = False
        Me.textRADNISTAZDANASDANA.Tag = ""
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNISTAZDANASGODINA.Appearance = Appearance23
        Me.textRADNISTAZDANASGODINA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.textRADNISTAZDANASGODINA, "")
        Me.textRADNISTAZDANASGODINA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textRADNISTAZDANASGODINA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textRADNISTAZDANASGODINA.Location = New System.Drawing.Point(264, 162)
        Me.textRADNISTAZDANASGODINA.MaskInput = "{LOC}-nn"
        Me.textRADNISTAZDANASGODINA.Name = "textRADNISTAZDANASGODINA"
        Me.textRADNISTAZDANASGODINA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textRADNISTAZDANASGODINA.ReadOnly = True
        Me.errorProviderValidator1.SetRegularExpression(Me.textRADNISTAZDANASGODINA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textRADNISTAZDANASGODINA, "")
        Me.errorProviderValidator1.SetRequired(Me.textRADNISTAZDANASGODINA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textRADNISTAZDANASGODINA, "")
        Me.textRADNISTAZDANASGODINA.Size = New System.Drawing.Size(28, 21)
        Me.textRADNISTAZDANASGODINA.TabIndex = 78
        Me.textRADNISTAZDANASGODINA.TabStop = False
        Me.textRADNISTAZDANASGODINA.Tag = ""
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider15, "")
        Me.LabelWithDivider15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider15.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider15.Location = New System.Drawing.Point(6, 144)
        Me.LabelWithDivider15.Name = "LabelWithDivider15"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider15, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider15, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider15, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider15, "")

    End Sub

End Class
