Partial Public Class RADNIKFormUserControl : Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
    Dim grdLevelRADNIK4_DisplayLayout_Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK4", -1)
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
    Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEIDOLAKSICE")
    Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEIDGRUPEOLAKSICA")
    Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEMAXIMALNIIZNOSGRUPE")
    Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICENAZIVGRUPEOLAKSICA")
    Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICENAZIVOLAKSICE")
    Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZADOLAKSICEIZNOSOLAKSICE")
    Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim grdLevelRADNIK4_DisplayLayout_Band0_Column58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POZIVNABROJZADISKETU")
    Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim editorButtonBANKEIDBANKE As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonBANKEIDBANKE")
    Dim GridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint6 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint8 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint10 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint12 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint14 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint16 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint18 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
    Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim GridBagConstraint20 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint

    grdLevelRADNIK4_DisplayLayout_Band0_Column51.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    Appearance115.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    Appearance115.TextHAlignAsString = "Right"
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.CellAppearance = Appearance115
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.Format = ""
    Appearance85.BackColor = System.Drawing.Color.MidnightBlue
    Appearance85.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance85.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.Header.Appearance = Appearance85
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.Header.VisiblePosition = 0
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.Hidden = True
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.MaskInput = "{LOC}-nnnnnnnn"
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    grdLevelRADNIK4_DisplayLayout_Band0_Column51.Width = 89
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Appearance86.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    Appearance86.TextHAlignAsString = "Right"
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.CellAppearance = Appearance86
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.Format = ""
    Appearance87.BackColor = System.Drawing.Color.MidnightBlue
    Appearance87.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.Header.Appearance = Appearance87
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.Header.VisiblePosition = 1
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.MaskInput = "{LOC}-nnnnn"
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    grdLevelRADNIK4_DisplayLayout_Band0_Column52.Width = 95
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    Appearance88.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    Appearance88.TextHAlignAsString = "Right"
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.CellAppearance = Appearance88
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.Format = ""
    Appearance89.BackColor = System.Drawing.Color.MidnightBlue
    Appearance89.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance89.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.Header.Appearance = Appearance89
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.Header.VisiblePosition = 2
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.MaskInput = "{LOC}-nnnnn"
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    grdLevelRADNIK4_DisplayLayout_Band0_Column53.Width = 132
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    Appearance90.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    Appearance90.TextHAlignAsString = "Right"
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.CellAppearance = Appearance90
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.Format = "F2"
    Appearance91.BackColor = System.Drawing.Color.MidnightBlue
    Appearance91.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance91.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.Header.Appearance = Appearance91
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.Header.VisiblePosition = 3
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.MaskInput = "{LOC}-nnnnnnnnnn.nn"
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    grdLevelRADNIK4_DisplayLayout_Band0_Column54.Width = 184
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    Appearance92.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.CellAppearance = Appearance92
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.Format = ""
    Appearance93.BackColor = System.Drawing.Color.MidnightBlue
    Appearance93.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance93.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.Header.Appearance = Appearance93
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.Header.VisiblePosition = 4
    grdLevelRADNIK4_DisplayLayout_Band0_Column55.Width = 421
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    Appearance94.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.CellAppearance = Appearance94
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.Format = ""
    Appearance95.BackColor = System.Drawing.Color.MidnightBlue
    Appearance95.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance95.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.Header.Appearance = Appearance95
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.Header.VisiblePosition = 5
    grdLevelRADNIK4_DisplayLayout_Band0_Column56.Width = 421
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    Appearance96.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    Appearance96.TextHAlignAsString = "Right"
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.CellAppearance = Appearance96
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.Format = "F2"
    Appearance97.BackColor = System.Drawing.Color.MidnightBlue
    Appearance97.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance97.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.Header.Appearance = Appearance97
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.Header.VisiblePosition = 6
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.MaskInput = "{LOC}-nnnnnnnnnn.nn"
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    grdLevelRADNIK4_DisplayLayout_Band0_Column57.Width = 98
    grdLevelRADNIK4_DisplayLayout_Band0_Column58.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Appearance98.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    grdLevelRADNIK4_DisplayLayout_Band0_Column58.CellAppearance = Appearance98
    grdLevelRADNIK4_DisplayLayout_Band0_Column58.Format = ""
    Appearance99.BackColor = System.Drawing.Color.MidnightBlue
    Appearance99.ForeColor = System.Drawing.Color.WhiteSmoke
    Appearance99.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    grdLevelRADNIK4_DisplayLayout_Band0_Column58.Header.Appearance = Appearance99
    grdLevelRADNIK4_DisplayLayout_Band0_Column58.Header.VisiblePosition = 7
    grdLevelRADNIK4_DisplayLayout_Band0_Column58.Width = 213
    grdLevelRADNIK4_DisplayLayout_Band0.Columns.AddRange(New Object() {grdLevelRADNIK4_DisplayLayout_Band0_Column51, grdLevelRADNIK4_DisplayLayout_Band0_Column52, grdLevelRADNIK4_DisplayLayout_Band0_Column53, grdLevelRADNIK4_DisplayLayout_Band0_Column54, grdLevelRADNIK4_DisplayLayout_Band0_Column55, grdLevelRADNIK4_DisplayLayout_Band0_Column56, grdLevelRADNIK4_DisplayLayout_Band0_Column57, grdLevelRADNIK4_DisplayLayout_Band0_Column58})
    Appearance100.FontData.BoldAsString = "True"
    Appearance100.FontData.Name = "Tahoma"
    Appearance100.FontData.SizeInPoints = 9.0!
    Appearance100.ForeColor = System.Drawing.Color.WhiteSmoke
    grdLevelRADNIK4_DisplayLayout_Band0.Header.Appearance = Appearance100
    Appearance101.BackColor = System.Drawing.Color.MidnightBlue
    Appearance101.ForeColor = System.Drawing.Color.WhiteSmoke
    grdLevelRADNIK4_DisplayLayout_Band0.Override.HeaderAppearance = Appearance101
    Appearance102.BorderColor = System.Drawing.Color.DarkGray
    grdLevelRADNIK4_DisplayLayout_Band0.Override.RowAppearance = Appearance102
    Appearance103.BackColor = System.Drawing.Color.CadetBlue
    Appearance103.ForeColor = System.Drawing.Color.WhiteSmoke
    grdLevelRADNIK4_DisplayLayout_Band0.Override.SelectedRowAppearance = Appearance103
    Me.grdLevelRADNIK4.DisplayLayout.BandsSerializer.Add(grdLevelRADNIK4_DisplayLayout_Band0)
    Me.grdLevelRADNIK4.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Appearance104.BackColor = System.Drawing.Color.LightSteelBlue
    Appearance104.ForeColor = System.Drawing.Color.LightSteelBlue
    Appearance104.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Me.grdLevelRADNIK4.DisplayLayout.CaptionAppearance = Appearance104
    Appearance105.BackColor = System.Drawing.Color.LightBlue
    Appearance105.BackColorDisabled = System.Drawing.Color.WhiteSmoke
    Me.grdLevelRADNIK4.DisplayLayout.Override.ActiveRowAppearance = Appearance105
    Appearance106.BackColor = System.Drawing.Color.LightBlue
    Appearance106.BackColorDisabled = System.Drawing.Color.WhiteSmoke
    Me.grdLevelRADNIK4.DisplayLayout.Override.AddRowAppearance = Appearance106
    Me.grdLevelRADNIK4.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
    Appearance107.BackColor = System.Drawing.Color.White
    Me.grdLevelRADNIK4.DisplayLayout.Override.RowAppearance = Appearance107
    Appearance108.BackColor = System.Drawing.Color.White
    Appearance108.BackColorDisabled = System.Drawing.Color.WhiteSmoke
    Me.grdLevelRADNIK4.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
    Me.errorProviderValidator1.SetDisplayName(Me.grdLevelRADNIK4, "")
    Me.grdLevelRADNIK4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.grdLevelRADNIK4.Font = New System.Drawing.Font("Tahoma", 9.0!)
    Me.grdLevelRADNIK4.Location = New System.Drawing.Point(0, 0)
    Me.grdLevelRADNIK4.Name = "grdLevelRADNIK4"
    Me.errorProviderValidator1.SetRegularExpression(Me.grdLevelRADNIK4, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.grdLevelRADNIK4, "")
    Me.errorProviderValidator1.SetRequired(Me.grdLevelRADNIK4, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.grdLevelRADNIK4, "")
    Me.grdLevelRADNIK4.Size = New System.Drawing.Size(798, 220)
    Me.grdLevelRADNIK4.TabIndex = 127
    Me.grdLevelRADNIK4.Tag = "RADNIK4"
    Me.Form_Fill_Panel.AutoScroll = True
    Me.Form_Fill_Panel.Controls.Add(Me.textIDBANKE2)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel2)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel3)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel4)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel5)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel6)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel7)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel8)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel9)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel10)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel11)
    Me.Form_Fill_Panel.Controls.Add(Me.textTEKUCI2)
    Me.Form_Fill_Panel.Controls.Add(Me.UltraLabel1)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDRADNIK)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDRADNIK)
    Me.Form_Fill_Panel.Controls.Add(Me.label1AKTIVAN)
    Me.Form_Fill_Panel.Controls.Add(Me.checkAKTIVAN)
    Me.Form_Fill_Panel.Controls.Add(Me.label1PREZIME)
    Me.Form_Fill_Panel.Controls.Add(Me.textPREZIME)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IME)
    Me.Form_Fill_Panel.Controls.Add(Me.textIME)
    Me.Form_Fill_Panel.Controls.Add(Me.label1JMBG)
    Me.Form_Fill_Panel.Controls.Add(Me.textJMBG)
    Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMRODJENJA)
    Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMRODJENJA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1SPOL)
    Me.Form_Fill_Panel.Controls.Add(Me.textSPOL)
    Me.Form_Fill_Panel.Controls.Add(Me.label1ulica)
    Me.Form_Fill_Panel.Controls.Add(Me.textulica)
    Me.Form_Fill_Panel.Controls.Add(Me.label1mjesto)
    Me.Form_Fill_Panel.Controls.Add(Me.textmjesto)
    Me.Form_Fill_Panel.Controls.Add(Me.label1kucnibroj)
    Me.Form_Fill_Panel.Controls.Add(Me.textkucnibroj)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINARADAIDOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.textOPCINARADAIDOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINARADANAZIVOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.labelOPCINARADANAZIVOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINASTANOVANJAIDOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.textOPCINASTANOVANJAIDOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINASTANOVANJANAZIVOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.labelOPCINASTANOVANJANAZIVOPCINE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINASTANOVANJAPRIREZ)
    Me.Form_Fill_Panel.Controls.Add(Me.labelOPCINASTANOVANJAPRIREZ)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINASTANOVANJAVBDIOPCINA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelOPCINASTANOVANJAVBDIOPCINA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPCINASTANOVANJAZRNOPCINA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelOPCINASTANOVANJAZRNOPCINA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelRADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDBANKE)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDBANKE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBANKE1)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVBANKE1)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBANKE2)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVBANKE2)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBANKE3)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVBANKE3)
    Me.Form_Fill_Panel.Controls.Add(Me.label1VBDIBANKE)
    Me.Form_Fill_Panel.Controls.Add(Me.labelVBDIBANKE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1ZRNBANKE)
    Me.Form_Fill_Panel.Controls.Add(Me.labelZRNBANKE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1TEKUCI)
    Me.Form_Fill_Panel.Controls.Add(Me.textTEKUCI)
    Me.Form_Fill_Panel.Controls.Add(Me.label1ZBIRNINETO)
    Me.Form_Fill_Panel.Controls.Add(Me.checkZBIRNINETO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJANETO)
    Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJANETO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJANETO)
    Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJANETO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1TJEDNIFONDSATI)
    Me.Form_Fill_Panel.Controls.Add(Me.textTJEDNIFONDSATI)
    Me.Form_Fill_Panel.Controls.Add(Me.label1KOEFICIJENT)
    Me.Form_Fill_Panel.Controls.Add(Me.textKOEFICIJENT)
    Me.Form_Fill_Panel.Controls.Add(Me.label1POSTOTAKOSLOBODJENJAODPOREZA)
    Me.Form_Fill_Panel.Controls.Add(Me.textPOSTOTAKOSLOBODJENJAODPOREZA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IPIDENTIFIKATOR)
    Me.Form_Fill_Panel.Controls.Add(Me.textIPIDENTIFIKATOR)
    Me.Form_Fill_Panel.Controls.Add(Me.label1UZIMAUOBZIROSNOVICEDOPRINOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.checkUZIMAUOBZIROSNOVICEDOPRINOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1TJEDNIFONDSATISTAZ)
    Me.Form_Fill_Panel.Controls.Add(Me.textTJEDNIFONDSATISTAZ)
    Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI)
    Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI)
    Me.Form_Fill_Panel.Controls.Add(Me.label1GODINESTAZA)
    Me.Form_Fill_Panel.Controls.Add(Me.textGODINESTAZA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1MJESECISTAZA)
    Me.Form_Fill_Panel.Controls.Add(Me.textMJESECISTAZA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1DANISTAZA)
    Me.Form_Fill_Panel.Controls.Add(Me.textDANISTAZA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDBENEFICIRANI)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDBENEFICIRANI)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBENEFICIRANI)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVBENEFICIRANI)
    Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMPRESTANKARADNOGODNOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMPRESTANKARADNOGODNOSA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1BROJMIROVINSKOG)
    Me.Form_Fill_Panel.Controls.Add(Me.textBROJMIROVINSKOG)
    Me.Form_Fill_Panel.Controls.Add(Me.label1BROJZDRAVSTVENOG)
    Me.Form_Fill_Panel.Controls.Add(Me.textBROJZDRAVSTVENOG)
    Me.Form_Fill_Panel.Controls.Add(Me.label1MBO)
    Me.Form_Fill_Panel.Controls.Add(Me.textMBO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDTITULA)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDTITULA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVTITULA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVTITULA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDRADNOMJESTO)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDRADNOMJESTO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVRADNOMJESTO)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVRADNOMJESTO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1POTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelPOTREBNASTRUCNASPREMANAZIVSTRUCNASPREMA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDSTRUKA)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDSTRUKA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVSTRUKA)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVSTRUKA)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDBRACNOSTANJE)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDBRACNOSTANJE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBRACNOSTANJE)
    Me.Form_Fill_Panel.Controls.Add(Me.labelNAZIVBRACNOSTANJE)
    Me.Form_Fill_Panel.Controls.Add(Me.label1IDORGDIO)
    Me.Form_Fill_Panel.Controls.Add(Me.textIDORGDIO)
    Me.Form_Fill_Panel.Controls.Add(Me.label1ORGANIZACIJSKIDIO)
    Me.Form_Fill_Panel.Controls.Add(Me.labelORGANIZACIJSKIDIO)
    Me.Form_Fill_Panel.Controls.Add(Me.tabtabGrids)
    Me.Form_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.errorProviderValidator1.SetDisplayName(Me.Form_Fill_Panel, "")
    Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
    Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
    Me.errorProviderValidator1.SetRegularExpression(Me.Form_Fill_Panel, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Form_Fill_Panel, "")
    Me.errorProviderValidator1.SetRequired(Me.Form_Fill_Panel, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.Form_Fill_Panel, "")
    Me.Form_Fill_Panel.Size = New System.Drawing.Size(829, 1744)
    Me.Form_Fill_Panel.TabIndex = 0
    Appearance109.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance109.ForeColor = System.Drawing.Color.MidnightBlue
    Me.textIDBANKE2.Appearance = Appearance109
    Me.textIDBANKE2.BackColor = System.Drawing.SystemColors.ControlLightLight
    editorButtonBANKEIDBANKE.Key = "editorButtonBANKEIDBANKE"
    editorButtonBANKEIDBANKE.Tag = "editorButtonBANKEIDBANKE"
    editorButtonBANKEIDBANKE.Text = "..."
    Me.textIDBANKE2.ButtonsRight.Add(editorButtonBANKEIDBANKE)
    Me.textIDBANKE2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDBANKE2"))
    Me.errorProviderValidator1.SetDisplayName(Me.textIDBANKE2, "")
    Me.textIDBANKE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.textIDBANKE2.ForeColor = System.Drawing.Color.MidnightBlue
    GridBagConstraint2.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint2.Insets.Bottom = 1
    GridBagConstraint2.Insets.Right = 3
    GridBagConstraint2.Insets.Top = 1
    GridBagConstraint2.OriginX = 1
    GridBagConstraint2.OriginY = 60
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDBANKE2, GridBagConstraint2)
    Me.textIDBANKE2.Location = New System.Drawing.Point(271, 1479)
    Me.textIDBANKE2.MaskInput = "{LOC}-nnnnn"
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDBANKE2, New System.Drawing.Size(75, 20))
    Me.textIDBANKE2.Name = "textIDBANKE2"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDBANKE2, New System.Drawing.Size(75, 20))
    Me.textIDBANKE2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Me.errorProviderValidator1.SetRegularExpression(Me.textIDBANKE2, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDBANKE2, "")
    Me.errorProviderValidator1.SetRequired(Me.textIDBANKE2, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.textIDBANKE2, "")
    Me.textIDBANKE2.Size = New System.Drawing.Size(75, 21)
    Me.textIDBANKE2.TabIndex = 67
    Me.textIDBANKE2.Tag = "IDBANKE2"
    Appearance110.ForeColor = System.Drawing.Color.Black
    Appearance110.TextVAlignAsString = "Middle"
    Me.UltraLabel2.Appearance = Appearance110
    Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel2, "")
    Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    GridBagConstraint4.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint4.Insets.Bottom = 1
    GridBagConstraint4.Insets.Left = 3
    GridBagConstraint4.Insets.Right = 5
    GridBagConstraint4.Insets.Top = 1
    GridBagConstraint4.OriginX = 0
    GridBagConstraint4.OriginY = 61
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel2, GridBagConstraint4)
    Me.UltraLabel2.Location = New System.Drawing.Point(3, 1504)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel2, New System.Drawing.Size(263, 23))
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel2, New System.Drawing.Size(263, 23))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel2, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel2, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel2, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel2, "")
    Me.UltraLabel2.Size = New System.Drawing.Size(263, 23)
    Me.UltraLabel2.TabIndex = 65
    Me.UltraLabel2.Tag = "labelNAZIVBANKE1"
    Me.UltraLabel2.Text = "Naziv banke:"
    Appearance111.TextVAlignAsString = "Middle"
    Me.UltraLabel3.Appearance = Appearance111
    Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE1"))
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel3, "")
    Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.UltraLabel3.ForeColor = System.Drawing.Color.MidnightBlue
    GridBagConstraint6.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint6.Insets.Bottom = 1
    GridBagConstraint6.Insets.Right = 3
    GridBagConstraint6.Insets.Top = 1
    GridBagConstraint6.OriginX = 1
    GridBagConstraint6.OriginY = 61
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel3, GridBagConstraint6)
    Me.UltraLabel3.Location = New System.Drawing.Point(271, 1504)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel3, New System.Drawing.Size(193, 20))
    Me.UltraLabel3.Name = "UltraLabel3"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel3, New System.Drawing.Size(193, 20))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel3, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel3, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel3, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel3, "")
    Me.UltraLabel3.Size = New System.Drawing.Size(193, 20)
    Me.UltraLabel3.TabIndex = 68
    Me.UltraLabel3.Tag = "NAZIVBANKE1"
    Appearance112.ForeColor = System.Drawing.Color.Black
    Appearance112.TextVAlignAsString = "Middle"
    Me.UltraLabel4.Appearance = Appearance112
    Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel4, "")
    Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    GridBagConstraint8.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint8.Insets.Bottom = 1
    GridBagConstraint8.Insets.Left = 3
    GridBagConstraint8.Insets.Right = 5
    GridBagConstraint8.Insets.Top = 1
    GridBagConstraint8.OriginX = 0
    GridBagConstraint8.OriginY = 62
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel4, GridBagConstraint8)
    Me.UltraLabel4.Location = New System.Drawing.Point(3, 1529)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel4, New System.Drawing.Size(263, 23))
    Me.UltraLabel4.Name = "UltraLabel4"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel4, New System.Drawing.Size(263, 23))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel4, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel4, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel4, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel4, "")
    Me.UltraLabel4.Size = New System.Drawing.Size(263, 23)
    Me.UltraLabel4.TabIndex = 66
    Me.UltraLabel4.Tag = "labelNAZIVBANKE2"
    Me.UltraLabel4.Text = "Naziv banke (2):"
    Appearance113.TextVAlignAsString = "Middle"
    Me.UltraLabel5.Appearance = Appearance113
    Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE2"))
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel5, "")
    Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.UltraLabel5.ForeColor = System.Drawing.Color.MidnightBlue
    GridBagConstraint10.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint10.Insets.Bottom = 1
    GridBagConstraint10.Insets.Right = 3
    GridBagConstraint10.Insets.Top = 1
    GridBagConstraint10.OriginX = 1
    GridBagConstraint10.OriginY = 62
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel5, GridBagConstraint10)
    Me.UltraLabel5.Location = New System.Drawing.Point(271, 1529)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel5, New System.Drawing.Size(193, 20))
    Me.UltraLabel5.Name = "UltraLabel5"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel5, New System.Drawing.Size(193, 20))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel5, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel5, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel5, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel5, "")
    Me.UltraLabel5.Size = New System.Drawing.Size(193, 20)
    Me.UltraLabel5.TabIndex = 69
    Me.UltraLabel5.Tag = "NAZIVBANKE2"
    Appearance114.ForeColor = System.Drawing.Color.Black
    Appearance114.TextVAlignAsString = "Middle"
    Me.UltraLabel6.Appearance = Appearance114
    Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel6, "")
    Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    GridBagConstraint12.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint12.Insets.Bottom = 1
    GridBagConstraint12.Insets.Left = 3
    GridBagConstraint12.Insets.Right = 5
    GridBagConstraint12.Insets.Top = 1
    GridBagConstraint12.OriginX = 0
    GridBagConstraint12.OriginY = 63
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel6, GridBagConstraint12)
    Me.UltraLabel6.Location = New System.Drawing.Point(3, 1554)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel6, New System.Drawing.Size(263, 23))
    Me.UltraLabel6.Name = "UltraLabel6"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel6, New System.Drawing.Size(263, 23))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel6, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel6, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel6, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel6, "")
    Me.UltraLabel6.Size = New System.Drawing.Size(263, 23)
    Me.UltraLabel6.TabIndex = 62
    Me.UltraLabel6.Tag = "labelNAZIVBANKE3"
    Me.UltraLabel6.Text = "Naziv banke (3):"
    Appearance116.TextVAlignAsString = "Middle"
    Me.UltraLabel7.Appearance = Appearance116
    Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVBANKE3"))
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel7, "")
    Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.UltraLabel7.ForeColor = System.Drawing.Color.MidnightBlue
    GridBagConstraint14.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint14.Insets.Bottom = 1
    GridBagConstraint14.Insets.Right = 3
    GridBagConstraint14.Insets.Top = 1
    GridBagConstraint14.OriginX = 1
    GridBagConstraint14.OriginY = 63
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel7, GridBagConstraint14)
    Me.UltraLabel7.Location = New System.Drawing.Point(271, 1554)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel7, New System.Drawing.Size(193, 20))
    Me.UltraLabel7.Name = "UltraLabel7"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel7, New System.Drawing.Size(193, 20))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel7, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel7, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel7, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel7, "")
    Me.UltraLabel7.Size = New System.Drawing.Size(193, 20)
    Me.UltraLabel7.TabIndex = 70
    Me.UltraLabel7.Tag = "NAZIVBANKE3"
    Appearance117.ForeColor = System.Drawing.Color.Black
    Appearance117.TextVAlignAsString = "Middle"
    Me.UltraLabel8.Appearance = Appearance117
    Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel8, "")
    Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    GridBagConstraint16.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint16.Insets.Bottom = 1
    GridBagConstraint16.Insets.Left = 3
    GridBagConstraint16.Insets.Right = 5
    GridBagConstraint16.Insets.Top = 1
    GridBagConstraint16.OriginX = 0
    GridBagConstraint16.OriginY = 64
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel8, GridBagConstraint16)
    Me.UltraLabel8.Location = New System.Drawing.Point(3, 1579)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel8, New System.Drawing.Size(263, 23))
    Me.UltraLabel8.Name = "UltraLabel8"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel8, New System.Drawing.Size(263, 23))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel8, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel8, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel8, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel8, "")
    Me.UltraLabel8.Size = New System.Drawing.Size(263, 23)
    Me.UltraLabel8.TabIndex = 61
    Me.UltraLabel8.Tag = "labelVBDIBANKE"
    Me.UltraLabel8.Text = "VBDI žiro računa banke:"
    Appearance118.TextVAlignAsString = "Middle"
    Me.UltraLabel9.Appearance = Appearance118
    Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel9.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.VBDIBANKE"))
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel9, "")
    Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.UltraLabel9.ForeColor = System.Drawing.Color.MidnightBlue
    GridBagConstraint18.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint18.Insets.Bottom = 1
    GridBagConstraint18.Insets.Right = 3
    GridBagConstraint18.Insets.Top = 1
    GridBagConstraint18.OriginX = 1
    GridBagConstraint18.OriginY = 64
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel9, GridBagConstraint18)
    Me.UltraLabel9.Location = New System.Drawing.Point(271, 1579)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel9, New System.Drawing.Size(94, 20))
    Me.UltraLabel9.Name = "UltraLabel9"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel9, New System.Drawing.Size(94, 20))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel9, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel9, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel9, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel9, "")
    Me.UltraLabel9.Size = New System.Drawing.Size(94, 20)
    Me.UltraLabel9.TabIndex = 71
    Me.UltraLabel9.Tag = "VBDIBANKE"
    Appearance119.ForeColor = System.Drawing.Color.Black
    Appearance119.TextVAlignAsString = "Middle"
    Me.UltraLabel10.Appearance = Appearance119
    Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
    Me.errorProviderValidator1.SetDisplayName(Me.UltraLabel10, "")
    Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    GridBagConstraint20.Anchor = CType((Infragistics.Win.Layout.AnchorType.Left Or Infragistics.Win.Layout.AnchorType.Right), Infragistics.Win.Layout.AnchorType)
    GridBagConstraint20.Insets.Bottom = 1
    GridBagConstraint20.Insets.Left = 3
    GridBagConstraint20.Insets.Right = 5
    GridBagConstraint20.Insets.Top = 1
    GridBagConstraint20.OriginX = 0
    GridBagConstraint20.OriginY = 65
    Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.UltraLabel10, GridBagConstraint20)
    Me.UltraLabel10.Location = New System.Drawing.Point(3, 1604)
    Me.layoutManagerformRADNIK.SetMinimumSize(Me.UltraLabel10, New System.Drawing.Size(263, 23))
    Me.UltraLabel10.Name = "UltraLabel10"
    Me.layoutManagerformRADNIK.SetPreferredSize(Me.UltraLabel10, New System.Drawing.Size(263, 23))
    Me.errorProviderValidator1.SetRegularExpression(Me.UltraLabel10, "")
    Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraLabel10, "")
    Me.errorProviderValidator1.SetRequired(Me.UltraLabel10, False)
    Me.errorProviderValidator1.SetRequiredMessage(Me.UltraLabel10, "")
    Me.UltraLabel10.Size = New System.Drawing.Size(263, 23)
    Me.UltraLabel10.TabIndex = 64
    Me.UltraLabel10.Tag = "labelZRNBANKE"
    Me.UltraLabel10.Text = "Broj žiro računa banke:"
  End Sub

#End Region

End Class
