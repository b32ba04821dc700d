Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()

        Dim _Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint95 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint96 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint97 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint98 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint99 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonTITULAIDTITULA")
        Dim _GridBagConstraint100 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint101 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint102 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint103 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonRADNOMJESTOIDRADNOMJESTO")
        Dim _GridBagConstraint104 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint105 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint106 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint107 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint108 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint109 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint110 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _GridBagConstraint111 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint()
        Dim _Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textBROJMIROVINSKOG, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textBROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textBROJMIROVINSKOG, "")
        Me.errorProviderValidator1.SetRequired(Me.textBROJMIROVINSKOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textBROJMIROVINSKOG, "")
        Me.textBROJMIROVINSKOG.Size = New System.Drawing.Size(505, 21)
        Me.textBROJMIROVINSKOG.TabIndex = 42
        Me.textBROJMIROVINSKOG.Tag = "BROJMIROVINSKOG"
        _Appearance95.ForeColor = System.Drawing.Color.Black
        _Appearance95.TextVAlignAsString = "Middle"
        Me.label1BROJZDRAVSTVENOG.Appearance = _Appearance95
        Me.label1BROJZDRAVSTVENOG.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1BROJZDRAVSTVENOG, "")
        Me.label1BROJZDRAVSTVENOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint95.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint95.Insets.Bottom = 1
        _GridBagConstraint95.Insets.Left = 3
        _GridBagConstraint95.Insets.Right = 5
        _GridBagConstraint95.Insets.Top = 1
        _GridBagConstraint95.OriginX = 0
        _GridBagConstraint95.OriginY = 43
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1BROJZDRAVSTVENOG, _GridBagConstraint95)
        Me.label1BROJZDRAVSTVENOG.Location = New System.Drawing.Point(3, 1079)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1BROJZDRAVSTVENOG, New System.Drawing.Size(263, 23))
        Me.label1BROJZDRAVSTVENOG.Name = "label1BROJZDRAVSTVENOG"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1BROJZDRAVSTVENOG, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1BROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1BROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRequired(Me.label1BROJZDRAVSTVENOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1BROJZDRAVSTVENOG, "")
        Me.label1BROJZDRAVSTVENOG.Size = New System.Drawing.Size(263, 23)
        Me.label1BROJZDRAVSTVENOG.TabIndex = 1
        Me.label1BROJZDRAVSTVENOG.Tag = "labelBROJZDRAVSTVENOG"
        Me.label1BROJZDRAVSTVENOG.Text = "Broj zdravstvenog osiguranja:"
        _Appearance96.BackColor = System.Drawing.SystemColors.ControlLightLight
        _Appearance96.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJZDRAVSTVENOG.Appearance = _Appearance96
        Me.textBROJZDRAVSTVENOG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textBROJZDRAVSTVENOG.ContextMenu = Me.contextMenu1
        Me.textBROJZDRAVSTVENOG.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.BROJZDRAVSTVENOG"))
        Me.errorProviderValidator1.SetDisplayName(Me.textBROJZDRAVSTVENOG, "")
        Me.textBROJZDRAVSTVENOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textBROJZDRAVSTVENOG.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint96.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint96.Insets.Bottom = 1
        _GridBagConstraint96.Insets.Right = 3
        _GridBagConstraint96.Insets.Top = 1
        _GridBagConstraint96.OriginX = 1
        _GridBagConstraint96.OriginY = 43
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textBROJZDRAVSTVENOG, _GridBagConstraint96)
        Me.textBROJZDRAVSTVENOG.Location = New System.Drawing.Point(271, 1079)
        Me.textBROJZDRAVSTVENOG.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textBROJZDRAVSTVENOG, New System.Drawing.Size(505, 20))
        Me.textBROJZDRAVSTVENOG.Name = "textBROJZDRAVSTVENOG"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textBROJZDRAVSTVENOG, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textBROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textBROJZDRAVSTVENOG, "")
        Me.errorProviderValidator1.SetRequired(Me.textBROJZDRAVSTVENOG, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textBROJZDRAVSTVENOG, "")
        Me.textBROJZDRAVSTVENOG.Size = New System.Drawing.Size(505, 21)
        Me.textBROJZDRAVSTVENOG.TabIndex = 43
        Me.textBROJZDRAVSTVENOG.Tag = "BROJZDRAVSTVENOG"
        _Appearance97.ForeColor = System.Drawing.Color.Black
        _Appearance97.TextVAlignAsString = "Middle"
        Me.label1MBO.Appearance = _Appearance97
        Me.label1MBO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1MBO, "")
        Me.label1MBO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint97.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint97.Insets.Bottom = 1
        _GridBagConstraint97.Insets.Left = 3
        _GridBagConstraint97.Insets.Right = 5
        _GridBagConstraint97.Insets.Top = 1
        _GridBagConstraint97.OriginX = 0
        _GridBagConstraint97.OriginY = 44
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1MBO, _GridBagConstraint97)
        Me.label1MBO.Location = New System.Drawing.Point(3, 1104)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1MBO, New System.Drawing.Size(263, 23))
        Me.label1MBO.Name = "label1MBO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1MBO, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1MBO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1MBO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1MBO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1MBO, "")
        Me.label1MBO.Size = New System.Drawing.Size(263, 23)
        Me.label1MBO.TabIndex = 1
        Me.label1MBO.Tag = "labelMBO"
        Me.label1MBO.Text = "Matični broj osiguranika:"
        _Appearance98.BackColor = System.Drawing.SystemColors.ControlLightLight
        _Appearance98.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textMBO.Appearance = _Appearance98
        Me.textMBO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textMBO.ContextMenu = Me.contextMenu1
        Me.textMBO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.MBO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textMBO, "")
        Me.textMBO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textMBO.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint98.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint98.Insets.Bottom = 1
        _GridBagConstraint98.Insets.Right = 3
        _GridBagConstraint98.Insets.Top = 1
        _GridBagConstraint98.OriginX = 1
        _GridBagConstraint98.OriginY = 44
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textMBO, _GridBagConstraint98)
        Me.textMBO.Location = New System.Drawing.Point(271, 1104)
        Me.textMBO.MaxLength = 50
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textMBO, New System.Drawing.Size(505, 20))
        Me.textMBO.Name = "textMBO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textMBO, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textMBO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textMBO, "")
        Me.errorProviderValidator1.SetRequired(Me.textMBO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textMBO, "")
        Me.textMBO.Size = New System.Drawing.Size(505, 21)
        Me.textMBO.TabIndex = 44
        Me.textMBO.Tag = "MBO"
        _Appearance99.ForeColor = System.Drawing.Color.Black
        _Appearance99.TextVAlignAsString = "Middle"
        Me.label1IDTITULA.Appearance = _Appearance99
        Me.label1IDTITULA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDTITULA, "")
        Me.label1IDTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint99.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint99.Insets.Bottom = 1
        _GridBagConstraint99.Insets.Left = 3
        _GridBagConstraint99.Insets.Right = 5
        _GridBagConstraint99.Insets.Top = 1
        _GridBagConstraint99.OriginX = 0
        _GridBagConstraint99.OriginY = 45
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDTITULA, _GridBagConstraint99)
        Me.label1IDTITULA.Location = New System.Drawing.Point(3, 1129)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDTITULA, New System.Drawing.Size(263, 23))
        Me.label1IDTITULA.Name = "label1IDTITULA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDTITULA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDTITULA, "")
        Me.label1IDTITULA.Size = New System.Drawing.Size(263, 23)
        Me.label1IDTITULA.TabIndex = 1
        Me.label1IDTITULA.Tag = "labelIDTITULA"
        Me.label1IDTITULA.Text = "Šifra titule:"
        _Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        _Appearance100.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDTITULA.Appearance = _Appearance100
        Me.textIDTITULA.BackColor = System.Drawing.SystemColors.ControlLightLight
        EditorButton5.Key = "editorButtonTITULAIDTITULA"
        EditorButton5.Tag = "editorButtonTITULAIDTITULA"
        EditorButton5.Text = "..."
        Me.textIDTITULA.ButtonsRight.Add(EditorButton5)
        Me.textIDTITULA.ContextMenu = Me.contextMenu1
        Me.textIDTITULA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDTITULA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDTITULA, "")
        Me.textIDTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDTITULA.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint100.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint100.Insets.Bottom = 1
        _GridBagConstraint100.Insets.Right = 3
        _GridBagConstraint100.Insets.Top = 1
        _GridBagConstraint100.OriginX = 1
        _GridBagConstraint100.OriginY = 45
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDTITULA, _GridBagConstraint100)
        Me.textIDTITULA.Location = New System.Drawing.Point(271, 1129)
        Me.textIDTITULA.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDTITULA, New System.Drawing.Size(75, 20))
        Me.textIDTITULA.Name = "textIDTITULA"
        Me.textIDTITULA.Nullable = True
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDTITULA, New System.Drawing.Size(75, 20))
        Me.textIDTITULA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDTITULA, "")
        Me.textIDTITULA.Size = New System.Drawing.Size(75, 21)
        Me.textIDTITULA.TabIndex = 45
        Me.textIDTITULA.Tag = "IDTITULA"
        _Appearance101.ForeColor = System.Drawing.Color.Black
        _Appearance101.TextVAlignAsString = "Middle"
        Me.label1NAZIVTITULA.Appearance = _Appearance101
        Me.label1NAZIVTITULA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVTITULA, "")
        Me.label1NAZIVTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint101.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint101.Insets.Bottom = 1
        _GridBagConstraint101.Insets.Left = 3
        _GridBagConstraint101.Insets.Right = 5
        _GridBagConstraint101.Insets.Top = 1
        _GridBagConstraint101.OriginX = 0
        _GridBagConstraint101.OriginY = 46
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1NAZIVTITULA, _GridBagConstraint101)
        Me.label1NAZIVTITULA.Location = New System.Drawing.Point(3, 1154)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1NAZIVTITULA, New System.Drawing.Size(263, 23))
        Me.label1NAZIVTITULA.Name = "label1NAZIVTITULA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1NAZIVTITULA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1NAZIVTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVTITULA, "")
        Me.label1NAZIVTITULA.Size = New System.Drawing.Size(263, 23)
        Me.label1NAZIVTITULA.TabIndex = 1
        Me.label1NAZIVTITULA.Tag = "labelNAZIVTITULA"
        Me.label1NAZIVTITULA.Text = "Naziv titule:"
        _Appearance102.TextVAlignAsString = "Middle"
        Me.labelNAZIVTITULA.Appearance = _Appearance102
        Me.labelNAZIVTITULA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVTITULA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVTITULA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVTITULA, "")
        Me.labelNAZIVTITULA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVTITULA.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint102.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint102.Insets.Bottom = 1
        _GridBagConstraint102.Insets.Right = 3
        _GridBagConstraint102.Insets.Top = 1
        _GridBagConstraint102.OriginX = 1
        _GridBagConstraint102.OriginY = 46
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelNAZIVTITULA, _GridBagConstraint102)
        Me.labelNAZIVTITULA.Location = New System.Drawing.Point(271, 1154)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelNAZIVTITULA, New System.Drawing.Size(505, 20))
        Me.labelNAZIVTITULA.Name = "labelNAZIVTITULA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelNAZIVTITULA, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVTITULA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVTITULA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVTITULA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVTITULA, "")
        Me.labelNAZIVTITULA.Size = New System.Drawing.Size(505, 20)
        Me.labelNAZIVTITULA.TabIndex = 46
        Me.labelNAZIVTITULA.Tag = "NAZIVTITULA"
        _Appearance103.ForeColor = System.Drawing.Color.Black
        _Appearance103.TextVAlignAsString = "Middle"
        Me.label1IDRADNOMJESTO.Appearance = _Appearance103
        Me.label1IDRADNOMJESTO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDRADNOMJESTO, "")
        Me.label1IDRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint103.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint103.Insets.Bottom = 1
        _GridBagConstraint103.Insets.Left = 3
        _GridBagConstraint103.Insets.Right = 5
        _GridBagConstraint103.Insets.Top = 1
        _GridBagConstraint103.OriginX = 0
        _GridBagConstraint103.OriginY = 47
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDRADNOMJESTO, _GridBagConstraint103)
        Me.label1IDRADNOMJESTO.Location = New System.Drawing.Point(3, 1179)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDRADNOMJESTO, New System.Drawing.Size(263, 23))
        Me.label1IDRADNOMJESTO.Name = "label1IDRADNOMJESTO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDRADNOMJESTO, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDRADNOMJESTO, "")
        Me.label1IDRADNOMJESTO.Size = New System.Drawing.Size(263, 23)
        Me.label1IDRADNOMJESTO.TabIndex = 1
        Me.label1IDRADNOMJESTO.Tag = "labelIDRADNOMJESTO"
        Me.label1IDRADNOMJESTO.Text = "Šifra radnog mjesta:"
        _Appearance104.BackColor = System.Drawing.SystemColors.ControlLightLight
        _Appearance104.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDRADNOMJESTO.Appearance = _Appearance104
        Me.textIDRADNOMJESTO.BackColor = System.Drawing.SystemColors.ControlLightLight
        EditorButton6.Key = "editorButtonRADNOMJESTOIDRADNOMJESTO"
        EditorButton6.Tag = "editorButtonRADNOMJESTOIDRADNOMJESTO"
        EditorButton6.Text = "..."
        Me.textIDRADNOMJESTO.ButtonsRight.Add(EditorButton6)
        Me.textIDRADNOMJESTO.ContextMenu = Me.contextMenu1
        Me.textIDRADNOMJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDRADNOMJESTO"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDRADNOMJESTO, "")
        Me.textIDRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDRADNOMJESTO.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint104.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint104.Insets.Bottom = 1
        _GridBagConstraint104.Insets.Right = 3
        _GridBagConstraint104.Insets.Top = 1
        _GridBagConstraint104.OriginX = 1
        _GridBagConstraint104.OriginY = 47
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDRADNOMJESTO, _GridBagConstraint104)
        Me.textIDRADNOMJESTO.Location = New System.Drawing.Point(271, 1179)
        Me.textIDRADNOMJESTO.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDRADNOMJESTO, New System.Drawing.Size(75, 20))
        Me.textIDRADNOMJESTO.Name = "textIDRADNOMJESTO"
        Me.textIDRADNOMJESTO.Nullable = True
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDRADNOMJESTO, New System.Drawing.Size(75, 20))
        Me.textIDRADNOMJESTO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDRADNOMJESTO, "")
        Me.textIDRADNOMJESTO.Size = New System.Drawing.Size(75, 21)
        Me.textIDRADNOMJESTO.TabIndex = 47
        Me.textIDRADNOMJESTO.Tag = "IDRADNOMJESTO"
        _Appearance105.ForeColor = System.Drawing.Color.Black
        _Appearance105.TextVAlignAsString = "Middle"
        Me.label1NAZIVRADNOMJESTO.Appearance = _Appearance105
        Me.label1NAZIVRADNOMJESTO.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVRADNOMJESTO, "")
        Me.label1NAZIVRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint105.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint105.Insets.Bottom = 1
        _GridBagConstraint105.Insets.Left = 3
        _GridBagConstraint105.Insets.Right = 5
        _GridBagConstraint105.Insets.Top = 1
        _GridBagConstraint105.OriginX = 0
        _GridBagConstraint105.OriginY = 48
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1NAZIVRADNOMJESTO, _GridBagConstraint105)
        Me.label1NAZIVRADNOMJESTO.Location = New System.Drawing.Point(3, 1204)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1NAZIVRADNOMJESTO, New System.Drawing.Size(263, 23))
        Me.label1NAZIVRADNOMJESTO.Name = "label1NAZIVRADNOMJESTO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1NAZIVRADNOMJESTO, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.label1NAZIVRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVRADNOMJESTO, "")
        Me.label1NAZIVRADNOMJESTO.Size = New System.Drawing.Size(263, 23)
        Me.label1NAZIVRADNOMJESTO.TabIndex = 1
        Me.label1NAZIVRADNOMJESTO.Tag = "labelNAZIVRADNOMJESTO"
        Me.label1NAZIVRADNOMJESTO.Text = "Naziv radnog mjesta:"
        _Appearance106.TextVAlignAsString = "Middle"
        Me.labelNAZIVRADNOMJESTO.Appearance = _Appearance106
        Me.labelNAZIVRADNOMJESTO.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVRADNOMJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVRADNOMJESTO"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVRADNOMJESTO, "")
        Me.labelNAZIVRADNOMJESTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVRADNOMJESTO.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint106.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint106.Insets.Bottom = 1
        _GridBagConstraint106.Insets.Right = 3
        _GridBagConstraint106.Insets.Top = 1
        _GridBagConstraint106.OriginX = 1
        _GridBagConstraint106.OriginY = 48
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelNAZIVRADNOMJESTO, _GridBagConstraint106)
        Me.labelNAZIVRADNOMJESTO.Location = New System.Drawing.Point(271, 1204)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelNAZIVRADNOMJESTO, New System.Drawing.Size(505, 20))
        Me.labelNAZIVRADNOMJESTO.Name = "labelNAZIVRADNOMJESTO"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelNAZIVRADNOMJESTO, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVRADNOMJESTO, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVRADNOMJESTO, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVRADNOMJESTO, "")
        Me.labelNAZIVRADNOMJESTO.Size = New System.Drawing.Size(505, 20)
        Me.labelNAZIVRADNOMJESTO.TabIndex = 48
        Me.labelNAZIVRADNOMJESTO.Tag = "NAZIVRADNOMJESTO"
        _Appearance107.ForeColor = System.Drawing.Color.Black
        _Appearance107.TextVAlignAsString = "Middle"
        Me.label1IDSTRUCNASPREMA.Appearance = _Appearance107
        Me.label1IDSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDSTRUCNASPREMA, "")
        Me.label1IDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint107.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint107.Insets.Bottom = 1
        _GridBagConstraint107.Insets.Left = 3
        _GridBagConstraint107.Insets.Right = 5
        _GridBagConstraint107.Insets.Top = 1
        _GridBagConstraint107.OriginX = 0
        _GridBagConstraint107.OriginY = 49
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1IDSTRUCNASPREMA, _GridBagConstraint107)
        Me.label1IDSTRUCNASPREMA.Location = New System.Drawing.Point(3, 1229)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1IDSTRUCNASPREMA, New System.Drawing.Size(263, 23))
        Me.label1IDSTRUCNASPREMA.Name = "label1IDSTRUCNASPREMA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1IDSTRUCNASPREMA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDSTRUCNASPREMA, "")
        Me.label1IDSTRUCNASPREMA.Size = New System.Drawing.Size(263, 23)
        Me.label1IDSTRUCNASPREMA.TabIndex = 1
        Me.label1IDSTRUCNASPREMA.Tag = "labelIDSTRUCNASPREMA"
        Me.label1IDSTRUCNASPREMA.Text = "Šifra stručne spreme:"
        _Appearance108.BackColor = System.Drawing.SystemColors.ControlLightLight
        _Appearance108.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDSTRUCNASPREMA.Appearance = _Appearance108
        Me.textIDSTRUCNASPREMA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIDSTRUCNASPREMA.ContextMenu = Me.contextMenu1
        Me.textIDSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNIKDataSet1, "RADNIK.IDSTRUCNASPREMA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDSTRUCNASPREMA, "")
        Me.textIDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint108.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint108.Insets.Bottom = 1
        _GridBagConstraint108.Insets.Right = 3
        _GridBagConstraint108.Insets.Top = 1
        _GridBagConstraint108.OriginX = 1
        _GridBagConstraint108.OriginY = 49
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.textIDSTRUCNASPREMA, _GridBagConstraint108)
        Me.textIDSTRUCNASPREMA.Location = New System.Drawing.Point(271, 1229)
        Me.textIDSTRUCNASPREMA.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.textIDSTRUCNASPREMA, New System.Drawing.Size(55, 20))
        Me.textIDSTRUCNASPREMA.Name = "textIDSTRUCNASPREMA"
        Me.textIDSTRUCNASPREMA.Nullable = True
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.textIDSTRUCNASPREMA, New System.Drawing.Size(55, 20))
        Me.textIDSTRUCNASPREMA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDSTRUCNASPREMA, "")
        Me.textIDSTRUCNASPREMA.Size = New System.Drawing.Size(55, 21)
        Me.textIDSTRUCNASPREMA.TabIndex = 49
        Me.textIDSTRUCNASPREMA.Tag = "IDSTRUCNASPREMA"
        _Appearance109.ForeColor = System.Drawing.Color.Black
        _Appearance109.TextVAlignAsString = "Middle"
        Me.label1NAZIVSTRUCNASPREMA.Appearance = _Appearance109
        Me.label1NAZIVSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVSTRUCNASPREMA, "")
        Me.label1NAZIVSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint109.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint109.Insets.Bottom = 1
        _GridBagConstraint109.Insets.Left = 3
        _GridBagConstraint109.Insets.Right = 5
        _GridBagConstraint109.Insets.Top = 1
        _GridBagConstraint109.OriginX = 0
        _GridBagConstraint109.OriginY = 50
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1NAZIVSTRUCNASPREMA, _GridBagConstraint109)
        Me.label1NAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(3, 1254)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1NAZIVSTRUCNASPREMA, New System.Drawing.Size(263, 23))
        Me.label1NAZIVSTRUCNASPREMA.Name = "label1NAZIVSTRUCNASPREMA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1NAZIVSTRUCNASPREMA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1NAZIVSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVSTRUCNASPREMA, "")
        Me.label1NAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(263, 23)
        Me.label1NAZIVSTRUCNASPREMA.TabIndex = 1
        Me.label1NAZIVSTRUCNASPREMA.Tag = "labelNAZIVSTRUCNASPREMA"
        Me.label1NAZIVSTRUCNASPREMA.Text = "Naziv stručne spreme:"
        _Appearance110.TextVAlignAsString = "Middle"
        Me.labelNAZIVSTRUCNASPREMA.Appearance = _Appearance110
        Me.labelNAZIVSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelNAZIVSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsRADNIKDataSet1, "RADNIK.NAZIVSTRUCNASPREMA"))
        Me.errorProviderValidator1.SetDisplayName(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.labelNAZIVSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.labelNAZIVSTRUCNASPREMA.ForeColor = System.Drawing.Color.MidnightBlue
        _GridBagConstraint110.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint110.Insets.Bottom = 1
        _GridBagConstraint110.Insets.Right = 3
        _GridBagConstraint110.Insets.Top = 1
        _GridBagConstraint110.OriginX = 1
        _GridBagConstraint110.OriginY = 50
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.labelNAZIVSTRUCNASPREMA, _GridBagConstraint110)
        Me.labelNAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(271, 1254)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.labelNAZIVSTRUCNASPREMA, New System.Drawing.Size(505, 20))
        Me.labelNAZIVSTRUCNASPREMA.Name = "labelNAZIVSTRUCNASPREMA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.labelNAZIVSTRUCNASPREMA, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.labelNAZIVSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.labelNAZIVSTRUCNASPREMA, "")
        Me.labelNAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(505, 20)
        Me.labelNAZIVSTRUCNASPREMA.TabIndex = 50
        Me.labelNAZIVSTRUCNASPREMA.Tag = "NAZIVSTRUCNASPREMA"
        _Appearance111.ForeColor = System.Drawing.Color.Black
        _Appearance111.TextVAlignAsString = "Middle"
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Appearance = _Appearance111
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        _GridBagConstraint111.Anchor = CType(5, Infragistics.Win.Layout.AnchorType)
        _GridBagConstraint111.Insets.Bottom = 1
        _GridBagConstraint111.Insets.Left = 3
        _GridBagConstraint111.Insets.Right = 5
        _GridBagConstraint111.Insets.Top = 1
        _GridBagConstraint111.OriginX = 0
        _GridBagConstraint111.OriginY = 51
        Me.layoutManagerformRADNIK.SetGridBagConstraint(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, _GridBagConstraint111)
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Location = New System.Drawing.Point(3, 1279)
        Me.layoutManagerformRADNIK.SetMinimumSize(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, New System.Drawing.Size(263, 23))
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Name = "label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Me.layoutManagerformRADNIK.SetPreferredSize(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, New System.Drawing.Size(263, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA, "")
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Size = New System.Drawing.Size(263, 23)
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.TabIndex = 1
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Tag = "labelPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA"
        Me.label1POTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Text = "Šifra potrebne stručne spreme:"
        _Appearance112.BackColor = System.Drawing.SystemColors.ControlLightLight
        _Appearance112.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.Appearance = _Appearance112
        Me.textPOTREBNASTRUCNASPREMAIDSTRUCNASPREMA.BackColor = System.Drawing.SystemColors.ControlLightLight
    End Sub

End Class
