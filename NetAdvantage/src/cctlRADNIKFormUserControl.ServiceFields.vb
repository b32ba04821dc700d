Imports Infragistics.Win.UltraWinGrid
Imports ValleVan.Win.Error
Imports GarraBexComponents.Helpers
Imports ZalbeNexBusinessFramework.TypedList
Imports ZalbeNexBusinessFramework.BusinessLayer

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBENEFICIRANIIDBENEFICIRANI")
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim editorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA")
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim editorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonRADNOMJESTOIDRADNOMJESTO")
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.LabelWithDivider15.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider15.TabIndex = 74
        Me.LabelWithDivider15.Text = "Radni staž na današnji datum (izračunati)"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider12, "")
        Me.LabelWithDivider12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider12.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider12.Location = New System.Drawing.Point(6, 236)
        Me.LabelWithDivider12.Name = "LabelWithDivider12"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider12, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider12, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider12, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider12, "")
        Me.LabelWithDivider12.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider12.TabIndex = 73
        Me.LabelWithDivider12.Text = "Prestanak radnog odnosa"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider11, "")
        Me.LabelWithDivider11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider11.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider11.Location = New System.Drawing.Point(6, 190)
        Me.LabelWithDivider11.Name = "LabelWithDivider11"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider11, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider11, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider11, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider11, "")
        Me.LabelWithDivider11.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider11.TabIndex = 72
        Me.LabelWithDivider11.Text = "Beneficirani radni staž"
        appearance2.ForeColor = System.Drawing.Color.Black
        appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = appearance2
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel1, "")
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 114)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel1, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel1, "")
        Me.UltraLabel1.Size = New System.Drawing.Size(256, 23)
        Me.UltraLabel1.TabIndex = 71
        Me.UltraLabel1.Tag = "labelGODINESTAZA"
        Me.UltraLabel1.Text = "Radnog staža na zadani datum:"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider10, "")
        Me.LabelWithDivider10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider10.Location = New System.Drawing.Point(6, 98)
        Me.LabelWithDivider10.Name = "LabelWithDivider10"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider10, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider10, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider10, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider10, "")
        Me.LabelWithDivider10.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider10.TabIndex = 70
        Me.LabelWithDivider10.Text = "Radni staž na prethodni datum"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider9, "")
        Me.LabelWithDivider9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider9.Location = New System.Drawing.Point(6, 52)
        Me.LabelWithDivider9.Name = "LabelWithDivider9"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider9, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider9, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider9, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider9, "")
        Me.LabelWithDivider9.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider9.TabIndex = 69
        Me.LabelWithDivider9.Text = "Datum od kojeg se nastavlja računati registrirani staž"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider8, "")
        Me.LabelWithDivider8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider8.Location = New System.Drawing.Point(6, 6)
        Me.LabelWithDivider8.Name = "LabelWithDivider8"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider8, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider8, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider8, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider8, "")
        Me.LabelWithDivider8.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider8.TabIndex = 68
        Me.LabelWithDivider8.Text = "Fond sati (sveukupno - za izračun staža)"
        appearance3.TextVAlignAsString = "Middle"
        Me.labelNAZIVBENEFICIRANI.Appearance = appearance3
        Me.labelNAZIVBENEFICIRANI.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVBENEFICIRANI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBENEFICIRANI"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVBENEFICIRANI, "")
        Me.labelNAZIVBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVBENEFICIRANI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVBENEFICIRANI.Location = New System.Drawing.Point(328, 208)
        Me.labelNAZIVBENEFICIRANI.Name = "labelNAZIVBENEFICIRANI"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVBENEFICIRANI, "")
        Me.labelNAZIVBENEFICIRANI.Size = New System.Drawing.Size(444, 20)
        Me.labelNAZIVBENEFICIRANI.TabIndex = 40
        Me.labelNAZIVBENEFICIRANI.Tag = "NAZIVBENEFICIRANI"
        appearance4.ForeColor = System.Drawing.Color.Black
        appearance4.TextVAlignAsString = "Middle"
        Me.label1DATUMPRESTANKARADNOGODNOSA.Appearance = appearance4
        Me.label1DATUMPRESTANKARADNOGODNOSA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.label1DATUMPRESTANKARADNOGODNOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1DATUMPRESTANKARADNOGODNOSA.Location = New System.Drawing.Point(6, 252)
        Me.label1DATUMPRESTANKARADNOGODNOSA.Name = "label1DATUMPRESTANKARADNOGODNOSA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DATUMPRESTANKARADNOGODNOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DATUMPRESTANKARADNOGODNOSA, "")
        Me.label1DATUMPRESTANKARADNOGODNOSA.Size = New System.Drawing.Size(256, 23)
        Me.label1DATUMPRESTANKARADNOGODNOSA.TabIndex = 1
        Me.label1DATUMPRESTANKARADNOGODNOSA.Tag = "labelDATUMPRESTANKARADNOGODNOSA"
        Me.label1DATUMPRESTANKARADNOGODNOSA.Text = "Datum prestanka radnog odnosa:"
        appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Appearance = appearance5
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.ContextMenu = Me.contextMenu1
        Me.errorProviderValidator1.SetDisplayName(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Location = New System.Drawing.Point(264, 252)
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Name = "datePickerDATUMPRESTANKARADNOGODNOSA"
        Me.errorProviderValidator1.SetRegularExpression(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.datePickerDATUMPRESTANKARADNOGODNOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.datePickerDATUMPRESTANKARADNOGODNOSA, "")
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Size = New System.Drawing.Size(100, 21)
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.TabIndex = 41
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DATUMPRESTANKARADNOGODNOSA"))
        Me.datePickerDATUMPRESTANKARADNOGODNOSA.Tag = "DATUMPRESTANKARADNOGODNOSA"
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        appearance6.ForeColor = System.Drawing.Color.Black
        appearance6.TextVAlignAsString = "Middle"
        Me.label1TJEDNIFONDSATISTAZ.Appearance = appearance6
        Me.label1TJEDNIFONDSATISTAZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.label1TJEDNIFONDSATISTAZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1TJEDNIFONDSATISTAZ.Location = New System.Drawing.Point(6, 22)
        Me.label1TJEDNIFONDSATISTAZ.Name = "label1TJEDNIFONDSATISTAZ"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRequired(Me.label1TJEDNIFONDSATISTAZ, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1TJEDNIFONDSATISTAZ, "")
        Me.label1TJEDNIFONDSATISTAZ.Size = New System.Drawing.Size(256, 23)
        Me.label1TJEDNIFONDSATISTAZ.TabIndex = 1
        Me.label1TJEDNIFONDSATISTAZ.Tag = "labelTJEDNIFONDSATISTAZ"
        Me.label1TJEDNIFONDSATISTAZ.Text = "Tjedni fond sati (za izračun staža):"
        appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTJEDNIFONDSATISTAZ.Appearance = appearance7
        Me.textTJEDNIFONDSATISTAZ.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTJEDNIFONDSATISTAZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.TJEDNIFONDSATISTAZ"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTJEDNIFONDSATISTAZ, "")
        Me.textTJEDNIFONDSATISTAZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTJEDNIFONDSATISTAZ.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTJEDNIFONDSATISTAZ.Location = New System.Drawing.Point(264, 24)
        Me.textTJEDNIFONDSATISTAZ.MaskInput = "{LOC}-nnn.nn"
        Me.textTJEDNIFONDSATISTAZ.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textTJEDNIFONDSATISTAZ.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textTJEDNIFONDSATISTAZ.Name = "textTJEDNIFONDSATISTAZ"
        Me.textTJEDNIFONDSATISTAZ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textTJEDNIFONDSATISTAZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textTJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTJEDNIFONDSATISTAZ, "")
        Me.errorProviderValidator1.SetRequired(Me.textTJEDNIFONDSATISTAZ, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTJEDNIFONDSATISTAZ, "")
        Me.textTJEDNIFONDSATISTAZ.Size = New System.Drawing.Size(43, 21)
        Me.textTJEDNIFONDSATISTAZ.TabIndex = 34
        Me.textTJEDNIFONDSATISTAZ.Tag = "TJEDNIFONDSATISTAZ"
        appearance8.ForeColor = System.Drawing.Color.Black
        appearance8.TextVAlignAsString = "Middle"
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Appearance = appearance8
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Location = New System.Drawing.Point(6, 68)
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Name = "label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Size = New System.Drawing.Size(256, 23)
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.TabIndex = 1
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Tag = "labelDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Text = "Datum zadnjeg zaposlenja ili promjene fonda sati:"
        appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Appearance = appearance9
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Location = New System.Drawing.Point(264, 70)
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Name = "datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        Me.errorProviderValidator1.SetRegularExpression(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.errorProviderValidator1.SetRequired(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, "")
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Size = New System.Drawing.Size(100, 21)
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.TabIndex = 35
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
        Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI.Tag = "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"
        appearance10.ForeColor = System.Drawing.Color.Black
        appearance10.TextVAlignAsString = "Middle"
        Me.label1GODINESTAZA.Appearance = appearance10
        Me.label1GODINESTAZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1GODINESTAZA, "")
        Me.label1GODINESTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1GODINESTAZA.Location = New System.Drawing.Point(294, 114)
        Me.label1GODINESTAZA.Name = "label1GODINESTAZA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1GODINESTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1GODINESTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1GODINESTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1GODINESTAZA, "")
        Me.label1GODINESTAZA.Size = New System.Drawing.Size(44, 23)
        Me.label1GODINESTAZA.TabIndex = 1
        Me.label1GODINESTAZA.Tag = "labelGODINESTAZA"
        Me.label1GODINESTAZA.Text = "godina"
        appearance11.ForeColor = System.Drawing.Color.Black
        appearance11.TextVAlignAsString = "Middle"
        Me.label1MJESECISTAZA.Appearance = appearance11
        Me.label1MJESECISTAZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1MJESECISTAZA, "")
        Me.label1MJESECISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1MJESECISTAZA.Location = New System.Drawing.Point(374, 114)
        Me.label1MJESECISTAZA.Name = "label1MJESECISTAZA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1MJESECISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1MJESECISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1MJESECISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1MJESECISTAZA, "")
        Me.label1MJESECISTAZA.Size = New System.Drawing.Size(50, 23)
        Me.label1MJESECISTAZA.TabIndex = 1
        Me.label1MJESECISTAZA.Tag = "labelMJESECISTAZA"
        Me.label1MJESECISTAZA.Text = "mjeseci i "
        appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textMJESECISTAZA.Appearance = appearance12
        Me.textMJESECISTAZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textMJESECISTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.MJESECISTAZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textMJESECISTAZA, "")
        Me.textMJESECISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textMJESECISTAZA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textMJESECISTAZA.Location = New System.Drawing.Point(344, 116)
        Me.textMJESECISTAZA.MaskInput = "{LOC}-nn"
        Me.textMJESECISTAZA.Name = "textMJESECISTAZA"
        Me.textMJESECISTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textMJESECISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textMJESECISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textMJESECISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textMJESECISTAZA, "")
        Me.textMJESECISTAZA.Size = New System.Drawing.Size(28, 21)
        Me.textMJESECISTAZA.TabIndex = 37
        Me.textMJESECISTAZA.Tag = "MJESECISTAZA"
        appearance13.ForeColor = System.Drawing.Color.Black
        appearance13.TextVAlignAsString = "Middle"
        Me.label1DANISTAZA.Appearance = appearance13
        Me.label1DANISTAZA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DANISTAZA, "")
        Me.label1DANISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1DANISTAZA.Location = New System.Drawing.Point(466, 114)
        Me.label1DANISTAZA.Name = "label1DANISTAZA"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DANISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DANISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DANISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DANISTAZA, "")
        Me.label1DANISTAZA.Size = New System.Drawing.Size(38, 23)
        Me.label1DANISTAZA.TabIndex = 1
        Me.label1DANISTAZA.Tag = "labelDANISTAZA"
        Me.label1DANISTAZA.Text = "dana"
        appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance14.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textDANISTAZA.Appearance = appearance14
        Me.textDANISTAZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textDANISTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DANISTAZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textDANISTAZA, "")
        Me.textDANISTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textDANISTAZA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textDANISTAZA.Location = New System.Drawing.Point(430, 116)
        Me.textDANISTAZA.MaskInput = "{LOC}-nnn"
        Me.textDANISTAZA.Name = "textDANISTAZA"
        Me.textDANISTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textDANISTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textDANISTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textDANISTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textDANISTAZA, "")
        Me.textDANISTAZA.Size = New System.Drawing.Size(34, 21)
        Me.textDANISTAZA.TabIndex = 38
        Me.textDANISTAZA.Tag = "DANISTAZA"
        appearance15.ForeColor = System.Drawing.Color.Black
        appearance15.TextVAlignAsString = "Middle"
        Me.label1IDBENEFICIRANI.Appearance = appearance15
        Me.label1IDBENEFICIRANI.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDBENEFICIRANI, "")
        Me.label1IDBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDBENEFICIRANI.Location = New System.Drawing.Point(6, 206)
        Me.label1IDBENEFICIRANI.Name = "label1IDBENEFICIRANI"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDBENEFICIRANI, "")
        Me.label1IDBENEFICIRANI.Size = New System.Drawing.Size(256, 23)
        Me.label1IDBENEFICIRANI.TabIndex = 1
        Me.label1IDBENEFICIRANI.Tag = "labelIDBENEFICIRANI"
        Me.label1IDBENEFICIRANI.Text = "Beneficirani radni staž:"
        appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBENEFICIRANI.Appearance = appearance16
        Me.textIDBENEFICIRANI.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButton1.Key = "editorButtonBENEFICIRANIIDBENEFICIRANI"
        editorButton1.Tag = "editorButtonBENEFICIRANIIDBENEFICIRANI"
        editorButton1.Text = "..."
        Me.textIDBENEFICIRANI.ButtonsRight.Add(editorButton1)
        Me.textIDBENEFICIRANI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.IDBENEFICIRANI"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDBENEFICIRANI, "")
        Me.textIDBENEFICIRANI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDBENEFICIRANI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDBENEFICIRANI.Location = New System.Drawing.Point(264, 206)
        Me.textIDBENEFICIRANI.MaxLength = 1
        Me.textIDBENEFICIRANI.Name = "textIDBENEFICIRANI"
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBENEFICIRANI, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDBENEFICIRANI, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBENEFICIRANI, "")
        Me.textIDBENEFICIRANI.Size = New System.Drawing.Size(42, 21)
        Me.textIDBENEFICIRANI.TabIndex = 39
        Me.textIDBENEFICIRANI.Tag = "IDBENEFICIRANI"
        appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textGODINESTAZA.Appearance = appearance17
        Me.textGODINESTAZA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textGODINESTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.GODINESTAZA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textGODINESTAZA, "")
        Me.textGODINESTAZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textGODINESTAZA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textGODINESTAZA.Location = New System.Drawing.Point(264, 116)
        Me.textGODINESTAZA.MaskInput = "{LOC}-nn"
        Me.textGODINESTAZA.Name = "textGODINESTAZA"
        Me.textGODINESTAZA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textGODINESTAZA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textGODINESTAZA, "")
        Me.errorProviderValidator1.SetRequired(Me.textGODINESTAZA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textGODINESTAZA, "")
        Me.textGODINESTAZA.Size = New System.Drawing.Size(28, 21)
        Me.textGODINESTAZA.TabIndex = 36
        Me.textGODINESTAZA.Tag = "GODINESTAZA"
        Me.UltraTabPageControl3.Controls.Add(Me.Panel3)
        Me.errorProviderValidator1.SetDisplayName(Me.UltraTabPageControl3, "")
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraTabPageControl3, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraTabPageControl3, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraTabPageControl3, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraTabPageControl3, "")
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(784, 545)
        Me.Panel3.Controls.Add(Me.textIDSTRUCNASPREMA)
        Me.Panel3.Controls.Add(Me.LabelWithDivider14)
        Me.Panel3.Controls.Add(Me.LabelWithDivider13)
        Me.Panel3.Controls.Add(Me.textIDRADNOMJESTO)
        Me.Panel3.Controls.Add(Me.labelNAZIVRADNOMJESTO)
        Me.Panel3.Controls.Add(Me.label1IDSTRUCNASPREMA)
        Me.Panel3.Controls.Add(Me.labelNAZIVSTRUCNASPREMA)
        Me.Panel3.Controls.Add(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
        Me.Panel3.Controls.Add(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
        Me.Panel3.Controls.Add(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA)
        Me.Panel3.Controls.Add(Me.label1IDSTRUKA)
        Me.Panel3.Controls.Add(Me.textIDSTRUKA)
        Me.Panel3.Controls.Add(Me.labelNAZIVSTRUKA)
        Me.Panel3.Controls.Add(Me.label1BROJMIROVINSKOG)
        Me.Panel3.Controls.Add(Me.textBROJMIROVINSKOG)
        Me.Panel3.Controls.Add(Me.label1BROJZDRAVSTVENOG)
        Me.Panel3.Controls.Add(Me.label1IDBRACNOSTANJE)
        Me.Panel3.Controls.Add(Me.textBROJZDRAVSTVENOG)
        Me.Panel3.Controls.Add(Me.label1MBO)
        Me.Panel3.Controls.Add(Me.textMBO)
        Me.Panel3.Controls.Add(Me.label1IDTITULA)
        Me.Panel3.Controls.Add(Me.textIDTITULA)
        Me.Panel3.Controls.Add(Me.labelNAZIVTITULA)
        Me.Panel3.Controls.Add(Me.textIDBRACNOSTANJE)
        Me.Panel3.Controls.Add(Me.labelNAZIVBRACNOSTANJE)
        Me.Panel3.Controls.Add(Me.label1IDORGDIO)
        Me.Panel3.Controls.Add(Me.textIDORGDIO)
        Me.Panel3.Controls.Add(Me.labelORGANIZACIJSKIDIO)
        Me.Panel3.Controls.Add(Me.label1IDRADNOMJESTO)
        Me.errorProviderValidator1.SetDisplayName(Me.Panel3, "")
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.errorProviderValidator1.SetRegularExpression(Me.Panel3, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Panel3, "")
        Me.errorProviderValidator1.SetRequired(Me.Panel3, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.Panel3, "")
        Me.Panel3.Size = New System.Drawing.Size(784, 545)
        Me.Panel3.TabIndex = 0
        appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance18.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDSTRUCNASPREMA.Appearance = appearance18
        Me.textIDSTRUCNASPREMA.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButton2.Key = "editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        editorButton2.Tag = "editorButtonSTRUCNASPREMAPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        editorButton2.Text = "..."
        Me.textIDSTRUCNASPREMA.ButtonsRight.Add(editorButton2)
        Me.textIDSTRUCNASPREMA.ContextMenu = Me.contextMenu1
        Me.textIDSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDSTRUCNASPREMA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDSTRUCNASPREMA, "")
        Me.textIDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDSTRUCNASPREMA.Location = New System.Drawing.Point(166, 190)
        Me.textIDSTRUCNASPREMA.MaskInput = "{LOC}-nnnnn"
        Me.textIDSTRUCNASPREMA.Name = "textIDSTRUCNASPREMA"
        Me.textIDSTRUCNASPREMA.Nullable = True
        Me.textIDSTRUCNASPREMA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDSTRUCNASPREMA, "")
        Me.textIDSTRUCNASPREMA.Size = New System.Drawing.Size(60, 21)
        Me.textIDSTRUCNASPREMA.TabIndex = 50
        Me.textIDSTRUCNASPREMA.Tag = "IDSTRUCNASPREMA"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider14, "")
        Me.LabelWithDivider14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider14.Location = New System.Drawing.Point(6, 100)
        Me.LabelWithDivider14.Name = "LabelWithDivider14"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider14, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider14, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider14, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider14, "")
        Me.LabelWithDivider14.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider14.TabIndex = 70
        Me.LabelWithDivider14.Text = "Kadrovski podaci radnika"
        Me.errorProviderValidator1.SetDisplayName(Me.LabelWithDivider13, "")
        Me.LabelWithDivider13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWithDivider13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelWithDivider13.Location = New System.Drawing.Point(6, 6)
        Me.LabelWithDivider13.Name = "LabelWithDivider13"
        Me.errorProviderValidator1.SetRegularExpression(Me.LabelWithDivider13, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.LabelWithDivider13, "")
        Me.errorProviderValidator1.SetRequired(Me.LabelWithDivider13, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.LabelWithDivider13, "")
        Me.LabelWithDivider13.Size = New System.Drawing.Size(772, 16)
        Me.LabelWithDivider13.TabIndex = 69
        Me.LabelWithDivider13.Text = "Dokumenti"
        appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance19.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDRADNOMJESTO.Appearance = appearance19
        Me.textIDRADNOMJESTO.BackColor = System.Drawing.SystemColors.ControlLightLight
        editorButton3.Key = "editorButtonRADNOMJESTOIDRADNOMJESTO"
        editorButton3.Tag = "editorButtonRADNOMJESTOIDRADNOMJESTO"
        editorButton3.Text = "..."
        Me.textIDRADNOMJESTO.ButtonsRight.Add(editorButton3)
        Me.textIDRADNOMJESTO.ContextMenu = Me.contextMenu1
        Me.textIDRADNOMJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDRADNOMJESTO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDRADNOMJESTO, "")
        Me.textIDRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDRADNOMJESTO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDRADNOMJESTO.Location = New System.Drawing.Point(166, 166)
        Me.textIDRADNOMJESTO.MaskInput = "{LOC}-nnnnn"
        Me.textIDRADNOMJESTO.Name = "textIDRADNOMJESTO"
        Me.textIDRADNOMJESTO.Nullable = True
        Me.textIDRADNOMJESTO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDRADNOMJESTO, "")
        Me.textIDRADNOMJESTO.Size = New System.Drawing.Size(60, 21)
        Me.textIDRADNOMJESTO.TabIndex = 49
        Me.textIDRADNOMJESTO.Tag = "IDRADNOMJESTO"
        appearance20.TextVAlignAsString = "Middle"
        Me.labelNAZIVRADNOMJESTO.Appearance = appearance20
        Me.labelNAZIVRADNOMJESTO.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVRADNOMJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVRADNOMJESTO"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVRADNOMJESTO, "")
        Me.labelNAZIVRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVRADNOMJESTO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelNAZIVRADNOMJESTO.Location = New System.Drawing.Point(248, 166)
        Me.labelNAZIVRADNOMJESTO.Name = "labelNAZIVRADNOMJESTO"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVRADNOMJESTO, "")
        Me.labelNAZIVRADNOMJESTO.Size = New System.Drawing.Size(526, 20)
        Me.labelNAZIVRADNOMJESTO.TabIndex = 50
        Me.labelNAZIVRADNOMJESTO.Tag = "NAZIVRADNOMJESTO"
    End Sub
End Class
