Imports ZalbeNexBusinessFramework
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

	'Note: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart4()
        Dim UltraLabel11_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint130 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textTEKUCI2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint131 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint132 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1IDRADNIK_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RADNIKFormUserControl))
        Dim gridBagConstraint133 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textIDRADNIK_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint134 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1AKTIVAN_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint135 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim gridBagConstraint136 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1PREZIME_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint137 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textPREZIME_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint138 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1IME_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint141 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textIME_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint142 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1JMBG_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint139 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textJMBG_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint140 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1DATUMRODJENJA_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint143 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim datePickerDATUMRODJENJA_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint144 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1SPOL_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint145 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textSPOL_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint146 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1ulica_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint147 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim textulica_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gridBagConstraint148 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim label1mjesto_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraLabel11
        '
        UltraLabel11_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel11_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = UltraLabel11_Appearance
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel11, "")
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint130.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint130.Insets.Bottom = 1
        gridBagConstraint130.Insets.Left = 3
        gridBagConstraint130.Insets.Right = 5
        gridBagConstraint130.Insets.Top = 1
        gridBagConstraint130.OriginX = 0
        gridBagConstraint130.OriginY = 66
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel11, gridBagConstraint130)
        Me.UltraLabel11.Location = New System.Drawing.Point(3, 1629)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel11, New System.Drawing.Size(263, 23))
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel11, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel11, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel11, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel11, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel11, "")
        Me.UltraLabel11.Size = New System.Drawing.Size(263, 23)
        Me.UltraLabel11.TabIndex = 63
        Me.UltraLabel11.Tag = "labelTEKUCI"
        Me.UltraLabel11.Text = "Tekući račun (2. račun):"
        '
        'textTEKUCI2
        '
        textTEKUCI2_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textTEKUCI2_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textTEKUCI2.Appearance = textTEKUCI2_Appearance
        Me.textTEKUCI2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textTEKUCI2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.TEKUCI2"))
        Me.errorProviderValidator1.SetDisplayName(Me.textTEKUCI2, "")
        Me.textTEKUCI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textTEKUCI2.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint131.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint131.Insets.Bottom = 1
        gridBagConstraint131.Insets.Right = 3
        gridBagConstraint131.Insets.Top = 1
        gridBagConstraint131.OriginX = 1
        gridBagConstraint131.OriginY = 66
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textTEKUCI2, gridBagConstraint131)
        Me.textTEKUCI2.Location = New System.Drawing.Point(271, 1629)
        Me.textTEKUCI2.MaxLength = 10
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textTEKUCI2, New System.Drawing.Size(90, 20))
        Me.textTEKUCI2.Name = "textTEKUCI2"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textTEKUCI2, New System.Drawing.Size(90, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textTEKUCI2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textTEKUCI2, "")
        Me.errorProviderValidator1.SetRequired(Me.textTEKUCI2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textTEKUCI2, "")
        Me.textTEKUCI2.Size = New System.Drawing.Size(90, 21)
        Me.textTEKUCI2.TabIndex = 72
        Me.textTEKUCI2.Tag = "TEKUCI"
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.ForeColor = System.Drawing.Color.Black
        UltraLabel1_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel1, "")
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint132.Anchor = Infragistics.Win.Layout.AnchorType.Left
        gridBagConstraint132.Insets.Bottom = 1
        gridBagConstraint132.Insets.Left = 1
        gridBagConstraint132.Insets.Right = 5
        gridBagConstraint132.Insets.Top = 1
        gridBagConstraint132.OriginX = 0
        gridBagConstraint132.OriginY = 60
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel1, gridBagConstraint132)
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 1479)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel1, New System.Drawing.Size(263, 23))
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel1, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel1, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraLabel1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel1, "")
        Me.UltraLabel1.Size = New System.Drawing.Size(263, 23)
        Me.UltraLabel1.TabIndex = 60
        Me.UltraLabel1.Tag = "labelIDBANKE"
        Me.UltraLabel1.Text = "Šifra banke (2. račun):"
        '
        'label1IDRADNIK
        '
        label1IDRADNIK_Appearance.ForeColor = System.Drawing.Color.Black
        label1IDRADNIK_Appearance.Image = CType(resources.GetObject("Appearance166.Image"), Object)
        label1IDRADNIK_Appearance.ImageHAlign = Infragistics.Win.HAlign.Right
        label1IDRADNIK_Appearance.TextVAlignAsString = "Middle"
        Me.label1IDRADNIK.Appearance = label1IDRADNIK_Appearance
        Me.label1IDRADNIK.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDRADNIK, "")
        Me.label1IDRADNIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint133.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint133.Insets.Bottom = 1
        gridBagConstraint133.Insets.Left = 3
        gridBagConstraint133.Insets.Right = 5
        gridBagConstraint133.Insets.Top = 1
        gridBagConstraint133.OriginX = 0
        gridBagConstraint133.OriginY = 0
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDRADNIK, gridBagConstraint133)
        Me.label1IDRADNIK.ImageSize = New System.Drawing.Size(7, 10)
        Me.label1IDRADNIK.Location = New System.Drawing.Point(3, 1)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDRADNIK, New System.Drawing.Size(263, 23))
        Me.label1IDRADNIK.Name = "label1IDRADNIK"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDRADNIK, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDRADNIK, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDRADNIK, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDRADNIK, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDRADNIK, "")
        Me.label1IDRADNIK.Size = New System.Drawing.Size(263, 23)
        Me.label1IDRADNIK.TabIndex = 1
        Me.label1IDRADNIK.Tag = "labelIDRADNIK"
        Me.label1IDRADNIK.Text = "Šifra radnika:"
        '
        'textIDRADNIK
        '
        textIDRADNIK_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textIDRADNIK_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDRADNIK.Appearance = textIDRADNIK_Appearance
        Me.textIDRADNIK.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIDRADNIK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDRADNIK"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDRADNIK, "")
        Me.textIDRADNIK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDRADNIK.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint134.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint134.Insets.Bottom = 1
        gridBagConstraint134.Insets.Right = 3
        gridBagConstraint134.Insets.Top = 1
        gridBagConstraint134.OriginX = 1
        gridBagConstraint134.OriginY = 0
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDRADNIK, gridBagConstraint134)
        Me.textIDRADNIK.Location = New System.Drawing.Point(271, 1)
        Me.textIDRADNIK.MaskInput = "{LOC}-nnnnnnnn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDRADNIK, New System.Drawing.Size(74, 20))
        Me.textIDRADNIK.Name = "textIDRADNIK"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDRADNIK, New System.Drawing.Size(74, 20))
        Me.textIDRADNIK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDRADNIK, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDRADNIK, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDRADNIK, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDRADNIK, "")
        Me.textIDRADNIK.Size = New System.Drawing.Size(74, 21)
        Me.textIDRADNIK.TabIndex = 0
        Me.textIDRADNIK.Tag = "IDRADNIK"
        '
        'label1AKTIVAN
        '
        label1AKTIVAN_Appearance.ForeColor = System.Drawing.Color.Black
        label1AKTIVAN_Appearance.TextVAlignAsString = "Middle"
        Me.label1AKTIVAN.Appearance = label1AKTIVAN_Appearance
        Me.label1AKTIVAN.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1AKTIVAN, "")
        Me.label1AKTIVAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint135.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint135.Insets.Bottom = 1
        gridBagConstraint135.Insets.Left = 3
        gridBagConstraint135.Insets.Right = 5
        gridBagConstraint135.Insets.Top = 1
        gridBagConstraint135.OriginX = 0
        gridBagConstraint135.OriginY = 1
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1AKTIVAN, gridBagConstraint135)
        Me.label1AKTIVAN.Location = New System.Drawing.Point(3, 26)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1AKTIVAN, New System.Drawing.Size(263, 23))
        Me.label1AKTIVAN.Name = "label1AKTIVAN"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1AKTIVAN, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1AKTIVAN, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1AKTIVAN, "")
        Me.errorProviderValidator1.SetRequired(Me.label1AKTIVAN, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1AKTIVAN, "")
        Me.label1AKTIVAN.Size = New System.Drawing.Size(263, 23)
        Me.label1AKTIVAN.TabIndex = 1
        Me.label1AKTIVAN.Tag = "labelAKTIVAN"
        Me.label1AKTIVAN.Text = "Aktivan:"
        '
        'checkAKTIVAN
        '
        Me.checkAKTIVAN.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.checkAKTIVAN, "")
        Me.checkAKTIVAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.checkAKTIVAN.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint136.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint136.Insets.Bottom = 1
        gridBagConstraint136.Insets.Right = 3
        gridBagConstraint136.Insets.Top = 1
        gridBagConstraint136.OriginX = 1
        gridBagConstraint136.OriginY = 1
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.checkAKTIVAN, gridBagConstraint136)
        Me.checkAKTIVAN.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsRADNIKDataSet1, "RADNIK.AKTIVAN"))
        Me.checkAKTIVAN.Location = New System.Drawing.Point(271, 26)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.checkAKTIVAN, New System.Drawing.Size(28, 13))
        Me.checkAKTIVAN.Name = "checkAKTIVAN"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.checkAKTIVAN, New System.Drawing.Size(28, 13))
        Me.errorProviderValidator1.SetRegularExpression(Me.checkAKTIVAN, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.checkAKTIVAN, "")
        Me.errorProviderValidator1.SetRequired(Me.checkAKTIVAN, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.checkAKTIVAN, "")
        Me.checkAKTIVAN.Size = New System.Drawing.Size(28, 13)
        Me.checkAKTIVAN.TabIndex = 1
        Me.checkAKTIVAN.Tag = "AKTIVAN"
        '
        'label1PREZIME
        '
        label1PREZIME_Appearance.ForeColor = System.Drawing.Color.Black
        label1PREZIME_Appearance.TextVAlignAsString = "Middle"
        Me.label1PREZIME.Appearance = label1PREZIME_Appearance
        Me.label1PREZIME.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1PREZIME, "")
        Me.label1PREZIME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint137.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint137.Insets.Bottom = 1
        gridBagConstraint137.Insets.Left = 3
        gridBagConstraint137.Insets.Right = 5
        gridBagConstraint137.Insets.Top = 1
        gridBagConstraint137.OriginX = 0
        gridBagConstraint137.OriginY = 2
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1PREZIME, gridBagConstraint137)
        Me.label1PREZIME.Location = New System.Drawing.Point(3, 51)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1PREZIME, New System.Drawing.Size(263, 23))
        Me.label1PREZIME.Name = "label1PREZIME"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1PREZIME, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1PREZIME, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1PREZIME, "")
        Me.errorProviderValidator1.SetRequired(Me.label1PREZIME, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1PREZIME, "")
        Me.label1PREZIME.Size = New System.Drawing.Size(263, 23)
        Me.label1PREZIME.TabIndex = 1
        Me.label1PREZIME.Tag = "labelPREZIME"
        Me.label1PREZIME.Text = "Prezime:"
        '
        'textPREZIME
        '
        textPREZIME_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textPREZIME_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPREZIME.Appearance = textPREZIME_Appearance
        Me.textPREZIME.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPREZIME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.PREZIME"))
        Me.errorProviderValidator1.SetDisplayName(Me.textPREZIME, "")
        Me.textPREZIME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textPREZIME.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint138.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint138.Insets.Bottom = 1
        gridBagConstraint138.Insets.Right = 3
        gridBagConstraint138.Insets.Top = 1
        gridBagConstraint138.OriginX = 1
        gridBagConstraint138.OriginY = 2
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textPREZIME, gridBagConstraint138)
        Me.textPREZIME.Location = New System.Drawing.Point(271, 51)
        Me.textPREZIME.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textPREZIME, New System.Drawing.Size(505, 20))
        Me.textPREZIME.Name = "textPREZIME"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textPREZIME, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textPREZIME, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textPREZIME, "")
        Me.errorProviderValidator1.SetRequired(Me.textPREZIME, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textPREZIME, "")
        Me.textPREZIME.Size = New System.Drawing.Size(505, 21)
        Me.textPREZIME.TabIndex = 2
        Me.textPREZIME.Tag = "PREZIME"
        '
        'label1IME
        '
        label1IME_Appearance.ForeColor = System.Drawing.Color.Black
        label1IME_Appearance.TextVAlignAsString = "Middle"
        Me.label1IME.Appearance = label1IME_Appearance
        Me.label1IME.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IME, "")
        Me.label1IME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint141.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint141.Insets.Bottom = 1
        gridBagConstraint141.Insets.Left = 3
        gridBagConstraint141.Insets.Right = 5
        gridBagConstraint141.Insets.Top = 1
        gridBagConstraint141.OriginX = 0
        gridBagConstraint141.OriginY = 3
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IME, gridBagConstraint141)
        Me.label1IME.Location = New System.Drawing.Point(3, 76)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IME, New System.Drawing.Size(263, 23))
        Me.label1IME.Name = "label1IME"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IME, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IME, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IME, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IME, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IME, "")
        Me.label1IME.Size = New System.Drawing.Size(263, 23)
        Me.label1IME.TabIndex = 1
        Me.label1IME.Tag = "labelIME"
        Me.label1IME.Text = "Ime:"
        '
        'textIME
        '
        textIME_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textIME_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIME.Appearance = textIME_Appearance
        Me.textIME.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIME.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.IME"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIME, "")
        Me.textIME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIME.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint142.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint142.Insets.Bottom = 1
        gridBagConstraint142.Insets.Right = 3
        gridBagConstraint142.Insets.Top = 1
        gridBagConstraint142.OriginX = 1
        gridBagConstraint142.OriginY = 3
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIME, gridBagConstraint142)
        Me.textIME.Location = New System.Drawing.Point(271, 76)
        Me.textIME.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIME, New System.Drawing.Size(505, 20))
        Me.textIME.Name = "textIME"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIME, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textIME, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIME, "")
        Me.errorProviderValidator1.SetRequired(Me.textIME, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIME, "")
        Me.textIME.Size = New System.Drawing.Size(505, 21)
        Me.textIME.TabIndex = 3
        Me.textIME.Tag = "IME"
        '
        'label1JMBG
        '
        label1JMBG_Appearance.ForeColor = System.Drawing.Color.Black
        label1JMBG_Appearance.TextVAlignAsString = "Middle"
        Me.label1JMBG.Appearance = label1JMBG_Appearance
        Me.label1JMBG.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1JMBG, "")
        Me.label1JMBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint139.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint139.Insets.Bottom = 1
        gridBagConstraint139.Insets.Left = 3
        gridBagConstraint139.Insets.Right = 5
        gridBagConstraint139.Insets.Top = 1
        gridBagConstraint139.OriginX = 0
        gridBagConstraint139.OriginY = 4
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1JMBG, gridBagConstraint139)
        Me.label1JMBG.Location = New System.Drawing.Point(3, 101)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1JMBG, New System.Drawing.Size(263, 23))
        Me.label1JMBG.Name = "label1JMBG"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1JMBG, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1JMBG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1JMBG, "")
        Me.errorProviderValidator1.SetRequired(Me.label1JMBG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1JMBG, "")
        Me.label1JMBG.Size = New System.Drawing.Size(263, 23)
        Me.label1JMBG.TabIndex = 1
        Me.label1JMBG.Tag = "labelJMBG"
        Me.label1JMBG.Text = "JMBG:"
        '
        'textJMBG
        '
        textJMBG_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textJMBG_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textJMBG.Appearance = textJMBG_Appearance
        Me.textJMBG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textJMBG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.JMBG"))
        Me.errorProviderValidator1.SetDisplayName(Me.textJMBG, "")
        Me.textJMBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textJMBG.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint140.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint140.Insets.Bottom = 1
        gridBagConstraint140.Insets.Right = 3
        gridBagConstraint140.Insets.Top = 1
        gridBagConstraint140.OriginX = 1
        gridBagConstraint140.OriginY = 4
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textJMBG, gridBagConstraint140)
        Me.textJMBG.Location = New System.Drawing.Point(271, 101)
        Me.textJMBG.MaxLength = 13
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textJMBG, New System.Drawing.Size(121, 20))
        Me.textJMBG.Name = "textJMBG"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textJMBG, New System.Drawing.Size(121, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textJMBG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textJMBG, "")
        Me.errorProviderValidator1.SetRequired(Me.textJMBG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textJMBG, "")
        Me.textJMBG.Size = New System.Drawing.Size(121, 21)
        Me.textJMBG.TabIndex = 4
        Me.textJMBG.Tag = "JMBG"
        '
        'label1DATUMRODJENJA
        '
        label1DATUMRODJENJA_Appearance.ForeColor = System.Drawing.Color.Black
        label1DATUMRODJENJA_Appearance.TextVAlignAsString = "Middle"
        Me.label1DATUMRODJENJA.Appearance = label1DATUMRODJENJA_Appearance
        Me.label1DATUMRODJENJA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1DATUMRODJENJA, "")
        Me.label1DATUMRODJENJA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint143.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint143.Insets.Bottom = 1
        gridBagConstraint143.Insets.Left = 3
        gridBagConstraint143.Insets.Right = 5
        gridBagConstraint143.Insets.Top = 1
        gridBagConstraint143.OriginX = 0
        gridBagConstraint143.OriginY = 5
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1DATUMRODJENJA, gridBagConstraint143)
        Me.label1DATUMRODJENJA.Location = New System.Drawing.Point(3, 126)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1DATUMRODJENJA, New System.Drawing.Size(263, 23))
        Me.label1DATUMRODJENJA.Name = "label1DATUMRODJENJA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1DATUMRODJENJA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1DATUMRODJENJA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1DATUMRODJENJA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1DATUMRODJENJA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1DATUMRODJENJA, "")
        Me.label1DATUMRODJENJA.Size = New System.Drawing.Size(263, 23)
        Me.label1DATUMRODJENJA.TabIndex = 1
        Me.label1DATUMRODJENJA.Tag = "labelDATUMRODJENJA"
        Me.label1DATUMRODJENJA.Text = "Datum rođenja:"
        '
        'datePickerDATUMRODJENJA
        '
        datePickerDATUMRODJENJA_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        datePickerDATUMRODJENJA_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.datePickerDATUMRODJENJA.Appearance = datePickerDATUMRODJENJA_Appearance
        Me.datePickerDATUMRODJENJA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.errorProviderValidator1.SetDisplayName(Me.datePickerDATUMRODJENJA, "")
        Me.datePickerDATUMRODJENJA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.datePickerDATUMRODJENJA.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint144.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint144.Insets.Bottom = 1
        gridBagConstraint144.Insets.Right = 3
        gridBagConstraint144.Insets.Top = 1
        gridBagConstraint144.OriginX = 1
        gridBagConstraint144.OriginY = 5
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.datePickerDATUMRODJENJA, gridBagConstraint144)
        Me.datePickerDATUMRODJENJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.DATUMRODJENJA"))
        Me.datePickerDATUMRODJENJA.Location = New System.Drawing.Point(271, 126)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.datePickerDATUMRODJENJA, New System.Drawing.Size(115, 24))
        Me.datePickerDATUMRODJENJA.Name = "datePickerDATUMRODJENJA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.datePickerDATUMRODJENJA, New System.Drawing.Size(115, 24))
        Me.errorProviderValidator1.SetRegularExpression(Me.datePickerDATUMRODJENJA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.datePickerDATUMRODJENJA, "")
        Me.errorProviderValidator1.SetRequired(Me.datePickerDATUMRODJENJA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.datePickerDATUMRODJENJA, "")
        Me.datePickerDATUMRODJENJA.Size = New System.Drawing.Size(115, 21)
        Me.datePickerDATUMRODJENJA.TabIndex = 5
        Me.datePickerDATUMRODJENJA.Tag = "DATUMRODJENJA"
        '
        'label1SPOL
        '
        label1SPOL_Appearance.ForeColor = System.Drawing.Color.Black
        label1SPOL_Appearance.TextVAlignAsString = "Middle"
        Me.label1SPOL.Appearance = label1SPOL_Appearance
        Me.label1SPOL.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1SPOL, "")
        Me.label1SPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint145.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint145.Insets.Bottom = 1
        gridBagConstraint145.Insets.Left = 3
        gridBagConstraint145.Insets.Right = 5
        gridBagConstraint145.Insets.Top = 1
        gridBagConstraint145.OriginX = 0
        gridBagConstraint145.OriginY = 6
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1SPOL, gridBagConstraint145)
        Me.label1SPOL.Location = New System.Drawing.Point(3, 152)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1SPOL, New System.Drawing.Size(263, 23))
        Me.label1SPOL.Name = "label1SPOL"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1SPOL, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1SPOL, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1SPOL, "")
        Me.errorProviderValidator1.SetRequired(Me.label1SPOL, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1SPOL, "")
        Me.label1SPOL.Size = New System.Drawing.Size(263, 23)
        Me.label1SPOL.TabIndex = 1
        Me.label1SPOL.Tag = "labelSPOL"
        Me.label1SPOL.Text = "Spol:"
        '
        'textSPOL
        '
        textSPOL_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textSPOL_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textSPOL.Appearance = textSPOL_Appearance
        Me.textSPOL.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textSPOL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.SPOL"))
        Me.errorProviderValidator1.SetDisplayName(Me.textSPOL, "")
        Me.textSPOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textSPOL.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint146.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint146.Insets.Bottom = 1
        gridBagConstraint146.Insets.Right = 3
        gridBagConstraint146.Insets.Top = 1
        gridBagConstraint146.OriginX = 1
        gridBagConstraint146.OriginY = 6
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textSPOL, gridBagConstraint146)
        Me.textSPOL.Location = New System.Drawing.Point(271, 152)
        Me.textSPOL.MaxLength = 1
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textSPOL, New System.Drawing.Size(31, 20))
        Me.textSPOL.Name = "textSPOL"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textSPOL, New System.Drawing.Size(31, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textSPOL, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textSPOL, "")
        Me.errorProviderValidator1.SetRequired(Me.textSPOL, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textSPOL, "")
        Me.textSPOL.Size = New System.Drawing.Size(31, 21)
        Me.textSPOL.TabIndex = 6
        Me.textSPOL.Tag = "SPOL"
        '
        'label1ulica
        '
        label1ulica_Appearance.ForeColor = System.Drawing.Color.Black
        label1ulica_Appearance.TextVAlignAsString = "Middle"
        Me.label1ulica.Appearance = label1ulica_Appearance
        Me.label1ulica.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1ulica, "")
        Me.label1ulica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        gridBagConstraint147.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint147.Insets.Bottom = 1
        gridBagConstraint147.Insets.Left = 3
        gridBagConstraint147.Insets.Right = 5
        gridBagConstraint147.Insets.Top = 1
        gridBagConstraint147.OriginX = 0
        gridBagConstraint147.OriginY = 7
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1ulica, gridBagConstraint147)
        Me.label1ulica.Location = New System.Drawing.Point(3, 177)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1ulica, New System.Drawing.Size(263, 23))
        Me.label1ulica.Name = "label1ulica"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1ulica, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1ulica, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1ulica, "")
        Me.errorProviderValidator1.SetRequired(Me.label1ulica, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1ulica, "")
        Me.label1ulica.Size = New System.Drawing.Size(263, 23)
        Me.label1ulica.TabIndex = 1
        Me.label1ulica.Tag = "labelulica"
        Me.label1ulica.Text = "Ulica:"
        '
        'textulica
        '
        textulica_Appearance.BackColor = System.Drawing.SystemColors.ControlLightLight
        textulica_Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textulica.Appearance = textulica_Appearance
        Me.textulica.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textulica.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.ulica"))
        Me.errorProviderValidator1.SetDisplayName(Me.textulica, "")
        Me.textulica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textulica.ForeColor = System.Drawing.Color.MidnightBlue
        gridBagConstraint148.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        gridBagConstraint148.Insets.Bottom = 1
        gridBagConstraint148.Insets.Right = 3
        gridBagConstraint148.Insets.Top = 1
        gridBagConstraint148.OriginX = 1
        gridBagConstraint148.OriginY = 7
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textulica, gridBagConstraint148)
        Me.textulica.Location = New System.Drawing.Point(271, 177)
        Me.textulica.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textulica, New System.Drawing.Size(505, 20))
        Me.textulica.Name = "textulica"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textulica, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textulica, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textulica, "")
        Me.errorProviderValidator1.SetRequired(Me.textulica, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textulica, "")
        Me.textulica.Size = New System.Drawing.Size(505, 21)
        Me.textulica.TabIndex = 7
        Me.textulica.Tag = "ulica"
        '
        'label1mjesto
        '
        label1mjesto_Appearance.ForeColor = System.Drawing.Color.Black
        label1mjesto_Appearance.TextVAlignAsString = "Middle"
        Me.label1mjesto.Appearance = label1mjesto_Appearance
        Me.label1mjesto.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1mjesto, "")
        Me.label1mjesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)

    End Sub

End Class
