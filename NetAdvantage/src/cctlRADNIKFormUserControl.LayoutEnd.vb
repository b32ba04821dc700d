Imports ValleVan.Win.Helper

Partial Public Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.labelORGANIZACIJSKIDIO.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelORGANIZACIJSKIDIO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.ORGANIZACIJSKIDIO"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelORGANIZACIJSKIDIO, "")
        Me.labelORGANIZACIJSKIDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelORGANIZACIJSKIDIO.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelORGANIZACIJSKIDIO.Location = New System.Drawing.Point(248, 142)
        Me.labelORGANIZACIJSKIDIO.Name = "labelORGANIZACIJSKIDIO"
        Me.errorProviderValidator1.SetRegularExpression(Me.labelORGANIZACIJSKIDIO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelORGANIZACIJSKIDIO, "")
        Me.errorProviderValidator1.SetRequired(Me.labelORGANIZACIJSKIDIO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelORGANIZACIJSKIDIO, "")
        Me.labelORGANIZACIJSKIDIO.Size = New System.Drawing.Size(526, 20)
        Me.labelORGANIZACIJSKIDIO.TabIndex = 48
        Me.labelORGANIZACIJSKIDIO.Tag = "ORGANIZACIJSKIDIO"
        Appearance81.ForeColor = System.Drawing.Color.Black
        Appearance81.TextVAlignAsString = "Middle"
        Me.label1IDRADNOMJESTO.Appearance = Appearance81
        Me.label1IDRADNOMJESTO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDRADNOMJESTO, "")
        Me.label1IDRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.label1IDRADNOMJESTO.Location = New System.Drawing.Point(6, 164)
        Me.label1IDRADNOMJESTO.Name = "label1IDRADNOMJESTO"
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDRADNOMJESTO, "")
        Me.label1IDRADNOMJESTO.Size = New System.Drawing.Size(158, 23)
        Me.label1IDRADNOMJESTO.TabIndex = 1
        Me.label1IDRADNOMJESTO.Tag = "labelIDRADNOMJESTO"
        Me.label1IDRADNOMJESTO.Text = "Radno mjesto:"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Form_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.errorProviderValidator1.SetDisplayName(Me.Form_Fill_Panel, "")
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.errorProviderValidator1.SetRegularExpression(Me.Form_Fill_Panel, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Form_Fill_Panel, "")
        Me.errorProviderValidator1.SetRequired(Me.Form_Fill_Panel, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.Form_Fill_Panel, "")
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(790, 572)
        Me.Form_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.errorProviderValidator1.SetDisplayName(Me.UltraTabControl1, "")
        Me.UltraTabControl1.Location = New System.Drawing.Point(2, 2)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraTabControl1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraTabControl1, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraTabControl1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraTabControl1, "")
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(788, 568)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Osnovni podaci"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Radni staž"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Ostali podaci"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.errorProviderValidator1.SetDisplayName(Me.UltraTabSharedControlsPage1, "")
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraTabSharedControlsPage1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraTabSharedControlsPage1, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraTabSharedControlsPage1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraTabSharedControlsPage1, "")
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(784, 545)
        '
        'errorProvider1
        '
        Me.errorProvider1.ContainerControl = Me
        Me.errorProvider1.DataMember = "RADNIK"
        Me.errorProvider1.DataSource = Me.dsRADNIKDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'cctlRADNIKFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.errorProviderValidator1.SetDisplayName(Me, "")
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "cctlRADNIKFormUserControl"
        Me.errorProviderValidator1.SetRegularExpression(Me, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me, "")
        Me.errorProviderValidator1.SetRequired(Me, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me, "")
        Me.Size = New System.Drawing.Size(790, 572)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.textTEKUCI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRADNIKDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBANKE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textmjesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDRADNIK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOPCINARADAIDOPCINE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOPCINASTANOVANJAIDOPCINE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPREZIME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJMBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePickerDATUMRODJENJA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSPOL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textulica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textkucnibroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBANKE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTEKUCI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSIFRAOPISAPLACANJANETO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOPISPLACANJANETO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTJEDNIFONDSATI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textKOEFICIJENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIPIDENTIFIKATOR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.textRADNISTAZDANASMJESECI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textRADNISTAZDANASDANA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textRADNISTAZDANASGODINA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePickerDATUMPRESTANKARADNOGODNOSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTJEDNIFONDSATISTAZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMJESECISTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textDANISTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBENEFICIRANI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textGODINESTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.textIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDRADNOMJESTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDSTRUKA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textBROJMIROVINSKOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textBROJZDRAVSTVENOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMBO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDTITULA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBRACNOSTANJE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDORGDIO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
