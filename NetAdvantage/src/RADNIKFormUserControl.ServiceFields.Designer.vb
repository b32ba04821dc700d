Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint7 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint8 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint9 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint10 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBENEFICIRANIIDBENEFICIRANI")
        Dim gridBagConstraint11 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint12 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint13 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint14 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint15 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint16 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint17 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        '
        'label1TJEDNIFONDSATISTAZ
        '
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1TJEDNIFONDSATISTAZ, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRequired(Me.label1TJEDNIFONDSATISTAZ, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.label1TJEDNIFONDSATISTAZ.Size = New System.Drawing.Size(263, 23)
        Me.label1TJEDNIFONDSATISTAZ.TabIndex = 1
        Me.label1TJEDNIFONDSATISTAZ.Tag = "labelTJEDNIFONDSATISTAZ"
        Me.label1TJEDNIFONDSATISTAZ.Text = "Tjedni fond sati (za izračun staža):"
        '
        'textTJEDNIFONDSATISTAZ
        '
        appearance127.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance127.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTJEDNIFONDSATISTAZ.Appearance = appearance127
        Me.textTJEDNIFONDSATISTAZ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTJEDNIFONDSATISTAZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.TJEDNIFONDSATISTAZ"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTJEDNIFONDSATISTAZ, "")
        Me.textTJEDNIFONDSATISTAZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTJEDNIFONDSATISTAZ.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint1.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint1.Insets.Bottom = 1
        gridBagConstraint1.Insets.Right = 3
        gridBagConstraint1.Insets.Top = 1
        gridBagConstraint1.OriginX = 1
        gridBagConstraint1.OriginY = 34
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textTJEDNIFONDSATISTAZ, gridBagConstraint1)
        Me.textTJEDNIFONDSATISTAZ.Location = New System.Drawing.Point(271, 852)
        Me.textTJEDNIFONDSATISTAZ.MaskInput = "{LOC}-nnn.nn"
        Me.textTJEDNIFONDSATISTAZ.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textTJEDNIFONDSATISTAZ, New System.Drawing.Size(58, 20))
        Me.textTJEDNIFONDSATISTAZ.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textTJEDNIFONDSATISTAZ.Name = "textTJEDNIFONDSATISTAZ"
        Me.textTJEDNIFONDSATISTAZ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textTJEDNIFONDSATISTAZ, New System.Drawing.Size(58, 20))
        Me.textTJEDNIFONDSATISTAZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textTJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRequired(Me.textTJEDNIFONDSATISTAZ, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTJEDNIFONDSATISTAZ, "")
        Me.textTJEDNIFONDSATISTAZ.Size = New System.Drawing.Size(58, 21)
        Me.textTJEDNIFONDSATISTAZ.TabIndex = 34
        Me.textTJEDNIFONDSATISTAZ.Tag = "TJEDNIFONDSATISTAZ"
        '
        'label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI
        '
        appearance126.ForeColor = System.Drawing.Color.Black
        appearance126.TextVAlignAsString = "Middle"
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Appearance = appearance126
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint2.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint2.Insets.Bottom = 1
        gridBagConstraint2.Insets.Left = 3
        gridBagConstraint2.Insets.Right = 5
        gridBagConstraint2.Insets.Top = 1
        gridBagConstraint2.OriginX = 0
        gridBagConstraint2.OriginY = 35
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, gridBagConstraint2)
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Location = New System.Drawing.Point(3, 877)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, New System.Drawing.Size(263, 23))
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Name = "label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Size = New System.Drawing.Size(263, 23)
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.TabIndex = 1
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Tag = "labelDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Text = "Datum zadnjeg zaposlenja ili promjene fonda sati:"
        '
        'datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI
        '
        appearance122.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance122.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Appearance = appearance122
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint3.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint3.Insets.Bottom = 1
        gridBagConstraint3.Insets.Right = 3
        gridBagConstraint3.Insets.Top = 1
        gridBagConstraint3.OriginX = 1
        gridBagConstraint3.OriginY = 35
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, gridBagConstraint3)
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Location = New System.Drawing.Point(271, 877)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, New System.Drawing.Size(115, 24))
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Name = "datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, New System.Drawing.Size(115, 24))
        Me.errorProviderValidator1.SetRegularExpression(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRequired(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Size = New System.Drawing.Size(115, 21)
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.TabIndex = 35
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Tag = "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        '
        'label1GODINESTAZA
        '
        appearance128.ForeColor = System.Drawing.Color.Black
        appearance128.TextVAlignAsString = "Middle"
        Me.label1GODINESTAZA.Appearance = appearance128
        Me.label1GODINESTAZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1GODINESTAZA, "")
        Me.label1GODINESTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint4.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint4.Insets.Bottom = 1
        gridBagConstraint4.Insets.Left = 3
        gridBagConstraint4.Insets.Right = 5
        gridBagConstraint4.Insets.Top = 1
        gridBagConstraint4.OriginX = 0
        gridBagConstraint4.OriginY = 36
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1GODINESTAZA, gridBagConstraint4)
        Me.label1GODINESTAZA.Location = New System.Drawing.Point(3, 903)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1GODINESTAZA, New System.Drawing.Size(263, 23))
        Me.label1GODINESTAZA.Name = "label1GODINESTAZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1GODINESTAZA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1GODINESTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1GODINESTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1GODINESTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1GODINESTAZA, "")
        Me.label1GODINESTAZA.Size = New System.Drawing.Size(263, 23)
        Me.label1GODINESTAZA.TabIndex = 1
        Me.label1GODINESTAZA.Tag = "labelGODINESTAZA"
        Me.label1GODINESTAZA.Text = "Godine staža (do datuma):"
        '
        'textGODINESTAZA
        '
        appearance123.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance123.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textGODINESTAZA.Appearance = appearance123
        Me.textGODINESTAZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textGODINESTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.GODINESTAZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textGODINESTAZA, "")
        Me.textGODINESTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textGODINESTAZA.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint5.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint5.Insets.Bottom = 1
        gridBagConstraint5.Insets.Right = 3
        gridBagConstraint5.Insets.Top = 1
        gridBagConstraint5.OriginX = 1
        gridBagConstraint5.OriginY = 36
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textGODINESTAZA, gridBagConstraint5)
        Me.textGODINESTAZA.Location = New System.Drawing.Point(271, 903)
        Me.textGODINESTAZA.MaskInput = "{LOC}-nn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textGODINESTAZA, New System.Drawing.Size(37, 20))
        Me.textGODINESTAZA.Name = "textGODINESTAZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textGODINESTAZA, New System.Drawing.Size(37, 20))
        Me.textGODINESTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textGODINESTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textGODINESTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textGODINESTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textGODINESTAZA, "")
        Me.textGODINESTAZA.Size = New System.Drawing.Size(37, 21)
        Me.textGODINESTAZA.TabIndex = 36
        Me.textGODINESTAZA.Tag = "GODINESTAZA"
        '
        'label1MJESECISTAZA
        '
        appearance124.ForeColor = System.Drawing.Color.Black
        appearance124.TextVAlignAsString = "Middle"
        Me.label1MJESECISTAZA.Appearance = appearance124
        Me.label1MJESECISTAZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1MJESECISTAZA, "")
        Me.label1MJESECISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint6.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint6.Insets.Bottom = 1
        gridBagConstraint6.Insets.Left = 3
        gridBagConstraint6.Insets.Right = 5
        gridBagConstraint6.Insets.Top = 1
        gridBagConstraint6.OriginX = 0
        gridBagConstraint6.OriginY = 37
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1MJESECISTAZA, gridBagConstraint6)
        Me.label1MJESECISTAZA.Location = New System.Drawing.Point(3, 928)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1MJESECISTAZA, New System.Drawing.Size(263, 23))
        Me.label1MJESECISTAZA.Name = "label1MJESECISTAZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1MJESECISTAZA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1MJESECISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1MJESECISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1MJESECISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1MJESECISTAZA, "")
        Me.label1MJESECISTAZA.Size = New System.Drawing.Size(263, 23)
        Me.label1MJESECISTAZA.TabIndex = 1
        Me.label1MJESECISTAZA.Tag = "labelMJESECISTAZA"
        Me.label1MJESECISTAZA.Text = "Mjeseci staža (do datuma):"
        '
        'textMJESECISTAZA
        '
        appearance125.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance125.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textMJESECISTAZA.Appearance = appearance125
        Me.textMJESECISTAZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textMJESECISTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.MJESECISTAZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textMJESECISTAZA, "")
        Me.textMJESECISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textMJESECISTAZA.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint7.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint7.Insets.Bottom = 1
        gridBagConstraint7.Insets.Right = 3
        gridBagConstraint7.Insets.Top = 1
        gridBagConstraint7.OriginX = 1
        gridBagConstraint7.OriginY = 37
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textMJESECISTAZA, gridBagConstraint7)
        Me.textMJESECISTAZA.Location = New System.Drawing.Point(271, 928)
        Me.textMJESECISTAZA.MaskInput = "{LOC}-nn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textMJESECISTAZA, New System.Drawing.Size(37, 20))
        Me.textMJESECISTAZA.Name = "textMJESECISTAZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textMJESECISTAZA, New System.Drawing.Size(37, 20))
        Me.textMJESECISTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textMJESECISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textMJESECISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textMJESECISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textMJESECISTAZA, "")
        Me.textMJESECISTAZA.Size = New System.Drawing.Size(37, 21)
        Me.textMJESECISTAZA.TabIndex = 37
        Me.textMJESECISTAZA.Tag = "MJESECISTAZA"
        '
        'label1DANISTAZA
        '
        appearance132.ForeColor = System.Drawing.Color.Black
        appearance132.TextVAlignAsString = "Middle"
        Me.label1DANISTAZA.Appearance = appearance132
        Me.label1DANISTAZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DANISTAZA, "")
        Me.label1DANISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint8.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint8.Insets.Bottom = 1
        gridBagConstraint8.Insets.Left = 3
        gridBagConstraint8.Insets.Right = 5
        gridBagConstraint8.Insets.Top = 1
        gridBagConstraint8.OriginX = 0
        gridBagConstraint8.OriginY = 38
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1DANISTAZA, gridBagConstraint8)
        Me.label1DANISTAZA.Location = New System.Drawing.Point(3, 953)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1DANISTAZA, New System.Drawing.Size(263, 23))
        Me.label1DANISTAZA.Name = "label1DANISTAZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1DANISTAZA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DANISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DANISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DANISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DANISTAZA, "")
        Me.label1DANISTAZA.Size = New System.Drawing.Size(263, 23)
        Me.label1DANISTAZA.TabIndex = 1
        Me.label1DANISTAZA.Tag = "labelDANISTAZA"
        Me.label1DANISTAZA.Text = "Dani staža (do datuma):"
        '
        'textDANISTAZA
        '
        appearance129.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance129.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textDANISTAZA.Appearance = appearance129
        Me.textDANISTAZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textDANISTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DANISTAZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textDANISTAZA, "")
        Me.textDANISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textDANISTAZA.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint9.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint9.Insets.Bottom = 1
        gridBagConstraint9.Insets.Right = 3
        gridBagConstraint9.Insets.Top = 1
        gridBagConstraint9.OriginX = 1
        gridBagConstraint9.OriginY = 38
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textDANISTAZA, gridBagConstraint9)
        Me.textDANISTAZA.Location = New System.Drawing.Point(271, 953)
        Me.textDANISTAZA.MaskInput = "{LOC}-nnn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textDANISTAZA, New System.Drawing.Size(43, 20))
        Me.textDANISTAZA.Name = "textDANISTAZA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textDANISTAZA, New System.Drawing.Size(43, 20))
        Me.textDANISTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textDANISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textDANISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textDANISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textDANISTAZA, "")
        Me.textDANISTAZA.Size = New System.Drawing.Size(43, 21)
        Me.textDANISTAZA.TabIndex = 38
        Me.textDANISTAZA.Tag = "DANISTAZA"
        '
        'label1IDBENEFICIRANI
        '
        appearance133.ForeColor = System.Drawing.Color.Black
        appearance133.TextVAlignAsString = "Middle"
        Me.label1IDBENEFICIRANI.Appearance = appearance133
        Me.label1IDBENEFICIRANI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDBENEFICIRANI, "")
        Me.label1IDBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint10.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint10.Insets.Bottom = 1
        gridBagConstraint10.Insets.Left = 3
        gridBagConstraint10.Insets.Right = 5
        gridBagConstraint10.Insets.Top = 1
        gridBagConstraint10.OriginX = 0
        gridBagConstraint10.OriginY = 39
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDBENEFICIRANI, gridBagConstraint10)
        Me.label1IDBENEFICIRANI.Location = New System.Drawing.Point(3, 978)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDBENEFICIRANI, New System.Drawing.Size(263, 23))
        Me.label1IDBENEFICIRANI.Name = "label1IDBENEFICIRANI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDBENEFICIRANI, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDBENEFICIRANI, "")
        Me.label1IDBENEFICIRANI.Size = New System.Drawing.Size(263, 23)
        Me.label1IDBENEFICIRANI.TabIndex = 1
        Me.label1IDBENEFICIRANI.Tag = "labelIDBENEFICIRANI"
        Me.label1IDBENEFICIRANI.Text = "Šifra beneficiranog radnog staža:"
        '
        'textIDBENEFICIRANI
        '
        appearance134.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance134.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBENEFICIRANI.Appearance = appearance134
        Me.textIDBENEFICIRANI.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButton1.Key = "editorButtonBENEFICIRANIIDBENEFICIRANI"
        editorButton1.Tag = "editorButtonBENEFICIRANIIDBENEFICIRANI"
        editorButton1.Text = "..."
        Me.textIDBENEFICIRANI.ButtonsRight.Add(editorButton1)
        Me.textIDBENEFICIRANI.ContextMenu = Me.contextMenu1
        Me.textIDBENEFICIRANI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.IDBENEFICIRANI"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDBENEFICIRANI, "")
        Me.textIDBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDBENEFICIRANI.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint11.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint11.Insets.Bottom = 1
        gridBagConstraint11.Insets.Right = 3
        gridBagConstraint11.Insets.Top = 1
        gridBagConstraint11.OriginX = 1
        gridBagConstraint11.OriginY = 39
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDBENEFICIRANI, gridBagConstraint11)
        Me.textIDBENEFICIRANI.Location = New System.Drawing.Point(271, 978)
        Me.textIDBENEFICIRANI.MaxLength = 1
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDBENEFICIRANI, New System.Drawing.Size(51, 20))
        Me.textIDBENEFICIRANI.Name = "textIDBENEFICIRANI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDBENEFICIRANI, New System.Drawing.Size(51, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBENEFICIRANI, "")
        Me.textIDBENEFICIRANI.Size = New System.Drawing.Size(51, 21)
        Me.textIDBENEFICIRANI.TabIndex = 39
        Me.textIDBENEFICIRANI.Tag = "IDBENEFICIRANI"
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
        'label1NAZIVBENEFICIRANI
        '
        appearance135.ForeColor = System.Drawing.Color.Black
        appearance135.TextVAlignAsString = "Middle"
        Me.label1NAZIVBENEFICIRANI.Appearance = appearance135
        Me.label1NAZIVBENEFICIRANI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVBENEFICIRANI, "")
        Me.label1NAZIVBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint12.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint12.Insets.Bottom = 1
        gridBagConstraint12.Insets.Left = 3
        gridBagConstraint12.Insets.Right = 5
        gridBagConstraint12.Insets.Top = 1
        gridBagConstraint12.OriginX = 0
        gridBagConstraint12.OriginY = 40
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1NAZIVBENEFICIRANI, gridBagConstraint12)
        Me.label1NAZIVBENEFICIRANI.Location = New System.Drawing.Point(3, 1003)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1NAZIVBENEFICIRANI, New System.Drawing.Size(263, 23))
        Me.label1NAZIVBENEFICIRANI.Name = "label1NAZIVBENEFICIRANI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1NAZIVBENEFICIRANI, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1NAZIVBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVBENEFICIRANI, "")
        Me.label1NAZIVBENEFICIRANI.Size = New System.Drawing.Size(263, 23)
        Me.label1NAZIVBENEFICIRANI.TabIndex = 1
        Me.label1NAZIVBENEFICIRANI.Tag = "labelNAZIVBENEFICIRANI"
        Me.label1NAZIVBENEFICIRANI.Text = "Naziv beneficiranog radnog staža:"
        '
        'labelNAZIVBENEFICIRANI
        '
        appearance136.TextVAlignAsString = "Middle"
        Me.labelNAZIVBENEFICIRANI.Appearance = appearance136
        Me.labelNAZIVBENEFICIRANI.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVBENEFICIRANI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBENEFICIRANI"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVBENEFICIRANI, "")
        Me.labelNAZIVBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVBENEFICIRANI.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint13.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint13.Insets.Bottom = 1
        gridBagConstraint13.Insets.Right = 3
        gridBagConstraint13.Insets.Top = 1
        gridBagConstraint13.OriginX = 1
        gridBagConstraint13.OriginY = 40
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelNAZIVBENEFICIRANI, gridBagConstraint13)
        Me.labelNAZIVBENEFICIRANI.Location = New System.Drawing.Point(271, 1003)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelNAZIVBENEFICIRANI, New System.Drawing.Size(505, 20))
        Me.labelNAZIVBENEFICIRANI.Name = "labelNAZIVBENEFICIRANI"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelNAZIVBENEFICIRANI, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVBENEFICIRANI, "")
        Me.labelNAZIVBENEFICIRANI.Size = New System.Drawing.Size(505, 20)
        Me.labelNAZIVBENEFICIRANI.TabIndex = 40
        Me.labelNAZIVBENEFICIRANI.Tag = "NAZIVBENEFICIRANI"
        '
        'label1DATUMPRESTANKARADNOGODNOSA
        '
        appearance130.ForeColor = System.Drawing.Color.Black
        appearance130.TextVAlignAsString = "Middle"
        Me.label1DATUMPRESTANKARADNOGODNOSA.Appearance = appearance130
        Me.label1DATUMPRESTANKARADNOGODNOSA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.label1DATUMPRESTANKARADNOGODNOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint14.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint14.Insets.Bottom = 1
        gridBagConstraint14.Insets.Left = 3
        gridBagConstraint14.Insets.Right = 5
        gridBagConstraint14.Insets.Top = 1
        gridBagConstraint14.OriginX = 0
        gridBagConstraint14.OriginY = 41
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1DATUMPRESTANKARADNOGODNOSA, gridBagConstraint14)
        Me.label1DATUMPRESTANKARADNOGODNOSA.Location = New System.Drawing.Point(3, 1028)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1DATUMPRESTANKARADNOGODNOSA, New System.Drawing.Size(263, 23))
        Me.label1DATUMPRESTANKARADNOGODNOSA.Name = "label1DATUMPRESTANKARADNOGODNOSA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1DATUMPRESTANKARADNOGODNOSA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DATUMPRESTANKARADNOGODNOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.label1DATUMPRESTANKARADNOGODNOSA.Size = New System.Drawing.Size(263, 23)
        Me.label1DATUMPRESTANKARADNOGODNOSA.TabIndex = 1
        Me.label1DATUMPRESTANKARADNOGODNOSA.Tag = "labelDATUMPRESTANKARADNOGODNOSA"
        Me.label1DATUMPRESTANKARADNOGODNOSA.Text = "Datum prestanka radnog odnosa:"
        '
        'datePickerDATUMPRESTANKARADNOGODNOSA
        '
        appearance137.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance137.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Appearance = appearance137
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.ContextMenu = Me.contextMenu1
        Me.errorProviderValidator1.SetDisplayName(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint15.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint15.Insets.Bottom = 1
        gridBagConstraint15.Insets.Right = 3
        gridBagConstraint15.Insets.Top = 1
        gridBagConstraint15.OriginX = 1
        gridBagConstraint15.OriginY = 41
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.datePickerDATUMPRESTANKARADNOGODNOSA, gridBagConstraint15)
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DATUMPRESTANKARADNOGODNOSA"))
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Location = New System.Drawing.Point(271, 1028)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.datePickerDATUMPRESTANKARADNOGODNOSA, New System.Drawing.Size(115, 24))
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Name = "datePickerDATUMPRESTANKARADNOGODNOSA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.datePickerDATUMPRESTANKARADNOGODNOSA, New System.Drawing.Size(115, 24))
        Me.errorProviderValidator1.SetRegularExpression(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.datePickerDATUMPRESTANKARADNOGODNOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Size = New System.Drawing.Size(115, 21)
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.TabIndex = 41
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Tag = "DATUMPRESTANKARADNOGODNOSA"
        '
        'label1BROJMIROVINSKOG
        '
        appearance131.ForeColor = System.Drawing.Color.Black
        appearance131.TextVAlignAsString = "Middle"
        Me.label1BROJMIROVINSKOG.Appearance = appearance131
        Me.label1BROJMIROVINSKOG.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1BROJMIROVINSKOG, "")
        Me.label1BROJMIROVINSKOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint16.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint16.Insets.Bottom = 1
        gridBagConstraint16.Insets.Left = 3
        gridBagConstraint16.Insets.Right = 5
        gridBagConstraint16.Insets.Top = 1
        gridBagConstraint16.OriginX = 0
        gridBagConstraint16.OriginY = 42
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1BROJMIROVINSKOG, gridBagConstraint16)
        Me.label1BROJMIROVINSKOG.Location = New System.Drawing.Point(3, 1054)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1BROJMIROVINSKOG, New System.Drawing.Size(263, 23))
        Me.label1BROJMIROVINSKOG.Name = "label1BROJMIROVINSKOG"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1BROJMIROVINSKOG, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1BROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1BROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRequired(Me.label1BROJMIROVINSKOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1BROJMIROVINSKOG, "")
        Me.label1BROJMIROVINSKOG.Size = New System.Drawing.Size(263, 23)
        Me.label1BROJMIROVINSKOG.TabIndex = 1
        Me.label1BROJMIROVINSKOG.Tag = "labelBROJMIROVINSKOG"
        Me.label1BROJMIROVINSKOG.Text = "Broj mirovinskog osiguranja:"
        '
        'textBROJMIROVINSKOG
        '
        appearance138.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance138.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJMIROVINSKOG.Appearance = appearance138
        Me.textBROJMIROVINSKOG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textBROJMIROVINSKOG.ContextMenu = Me.contextMenu1
        Me.textBROJMIROVINSKOG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.BROJMIROVINSKOG"))
        Me.errorProviderValidator1.SetDisplayName(Me.textBROJMIROVINSKOG, "")
        Me.textBROJMIROVINSKOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textBROJMIROVINSKOG.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint17.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        gridBagConstraint17.Insets.Bottom = 1
        gridBagConstraint17.Insets.Right = 3
        gridBagConstraint17.Insets.Top = 1
        gridBagConstraint17.OriginX = 1
        gridBagConstraint17.OriginY = 42
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textBROJMIROVINSKOG, gridBagConstraint17)
        Me.textBROJMIROVINSKOG.Location = New System.Drawing.Point(271, 1054)
        Me.textBROJMIROVINSKOG.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textBROJMIROVINSKOG, New System.Drawing.Size(505, 20))
        Me.textBROJMIROVINSKOG.Name = "textBROJMIROVINSKOG"

    End Sub
#End Region

End Class
