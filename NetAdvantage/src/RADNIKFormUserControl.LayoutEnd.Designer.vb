Partial Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint23 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim GridBagConstraint24 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab

        Appearance.TextVAlignAsString = "Middle"
        Me.labelORGANIZACIJSKIDIO.Appearance = Appearance
        Me.labelORGANIZACIJSKIDIO.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelORGANIZACIJSKIDIO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.ORGANIZACIJSKIDIO"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelORGANIZACIJSKIDIO, "")
        Me.labelORGANIZACIJSKIDIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelORGANIZACIJSKIDIO.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint23.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
        GridBagConstraint23.Insets.Bottom = 1
        GridBagConstraint23.Insets.Right = 3
        GridBagConstraint23.Insets.Top = 1
        GridBagConstraint23.OriginX = 1
        GridBagConstraint23.OriginY = 58
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelORGANIZACIJSKIDIO, GridBagConstraint23)
        Me.labelORGANIZACIJSKIDIO.Location = New System.Drawing.Point(271, 1454)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelORGANIZACIJSKIDIO, New System.Drawing.Size(505, 20))
        Me.labelORGANIZACIJSKIDIO.Name = "labelORGANIZACIJSKIDIO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelORGANIZACIJSKIDIO, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelORGANIZACIJSKIDIO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelORGANIZACIJSKIDIO, "")
        Me.errorProviderValidator1.SetRequired(Me.labelORGANIZACIJSKIDIO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelORGANIZACIJSKIDIO, "")
        Me.labelORGANIZACIJSKIDIO.Size = New System.Drawing.Size(505, 20)
        Me.labelORGANIZACIJSKIDIO.TabIndex = 58
        Me.labelORGANIZACIJSKIDIO.Tag = "ORGANIZACIJSKIDIO"
        '
        'tabtabGrids
        '
        Me.tabtabGrids.Controls.Add(Me.tabPageRADNIK1)
        Me.tabtabGrids.Controls.Add(Me.tabPageRADNIK2)
        Me.tabtabGrids.Controls.Add(Me.tabPageRADNIK3)
        Me.tabtabGrids.Controls.Add(Me.tabPageRADNIK4)
        Me.tabtabGrids.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.errorProviderValidator1.SetDisplayName(Me.tabtabGrids, "")
        GridBagConstraint24.Anchor = Infragistics.Win.Layout.AnchorType.NorthWest
        GridBagConstraint24.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint24.Insets.Bottom = 5
        GridBagConstraint24.Insets.Left = 5
        GridBagConstraint24.Insets.Right = 5
        GridBagConstraint24.Insets.Top = 5
        GridBagConstraint24.OriginX = 0
        GridBagConstraint24.OriginY = 100
        GridBagConstraint24.SpanX = 2
        GridBagConstraint24.WeightX = 1.0!
        GridBagConstraint24.WeightY = 1.0!
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.tabtabGrids, GridBagConstraint24)
        Me.tabtabGrids.Location = New System.Drawing.Point(5, 1658)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.tabtabGrids, New System.Drawing.Size(750, 246))
        Me.tabtabGrids.Name = "tabtabGrids"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.tabtabGrids, New System.Drawing.Size(750, 246))
        Me.errorProviderValidator1.SetRegularExpression(Me.tabtabGrids, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.tabtabGrids, "")
        Me.errorProviderValidator1.SetRequired(Me.tabtabGrids, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.tabtabGrids, "")
        Me.tabtabGrids.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabtabGrids.Size = New System.Drawing.Size(802, 246)
        Me.tabtabGrids.TabIndex = 59
        UltraTab1.TabPage = Me.tabPageRADNIK1
        UltraTab1.Text = "RADNIK1"
        UltraTab2.TabPage = Me.tabPageRADNIK2
        UltraTab2.Text = "RADNIK2"
        UltraTab3.TabPage = Me.tabPageRADNIK3
        UltraTab3.Text = "RADNIK3"
        UltraTab4.TabPage = Me.tabPageRADNIK4
        UltraTab4.Text = "RADNIK4"
        Me.tabtabGrids.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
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
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(798, 220)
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
        'layoutManagerformRADNIK
        '
        Me.layoutManagerformRADNIK.ContainerControl = Me.Form_Fill_Panel
        Me.layoutManagerformRADNIK.ExpandToFitHeight = True
        Me.layoutManagerformRADNIK.ExpandToFitWidth = True
        '
        'RADNIKFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.errorProviderValidator1.SetDisplayName(Me, "")
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "RADNIKFormUserControl"
        Me.errorProviderValidator1.SetRegularExpression(Me, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me, "")
        Me.errorProviderValidator1.SetRequired(Me, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me, "")
        Me.Size = New System.Drawing.Size(829, 1744)
        Me.tabPageRADNIK1.ResumeLayout(False)
        CType(Me.grdLevelRADNIK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRADNIKDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageRADNIK2.ResumeLayout(False)
        CType(Me.grdLevelRADNIK2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageRADNIK3.ResumeLayout(False)
        CType(Me.grdLevelRADNIK3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageRADNIK4.ResumeLayout(False)
        CType(Me.grdLevelRADNIK4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        CType(Me.textIDBANKE2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTEKUCI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDRADNIK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPREZIME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJMBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePickerDATUMRODJENJA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSPOL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textulica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textmjesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textkucnibroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOPCINARADAIDOPCINE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOPCINASTANOVANJAIDOPCINE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBANKE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTEKUCI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSIFRAOPISAPLACANJANETO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOPISPLACANJANETO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTJEDNIFONDSATI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textKOEFICIJENT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPOSTOTAKOSLOBODJENJAODPOREZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIPIDENTIFIKATOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTJEDNIFONDSATISTAZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePickerDATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textGODINESTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMJESECISTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textDANISTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBENEFICIRANI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePickerDATUMPRESTANKARADNOGODNOSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textBROJMIROVINSKOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textBROJZDRAVSTVENOG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMBO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDTITULA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDRADNOMJESTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDSTRUKA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDBRACNOSTANJE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIDORGDIO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabtabGrids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabtabGrids.ResumeLayout(False)
        CType(Me.layoutManagerformRADNIK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
