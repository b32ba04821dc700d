Partial Class OSNOVAOSIGURANJAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDOSNOVAOSIGURANJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDOSNOVAOSIGURANJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVOSNOVAOSIGURANJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVOSNOVAOSIGURANJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1RAZDOBLJESESMIJEPREKLAPATI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkRAZDOBLJESESMIJEPREKLAPATI As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1ZAMOOIDOSNOVAOSIGURANJA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textZAMOOIDOSNOVAOSIGURANJA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsOSNOVAOSIGURANJADataSet1 As ZalbeNex.OSNOVAOSIGURANJADataSet
    Private Form_Fill_Panel As System.Windows.Forms.Panel

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        Me.dsOSNOVAOSIGURANJADataSet1 = New ZalbeNex.OSNOVAOSIGURANJADataSet
        Me.label1IDOSNOVAOSIGURANJA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDOSNOVAOSIGURANJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVOSNOVAOSIGURANJA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVOSNOVAOSIGURANJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1RAZDOBLJESESMIJEPREKLAPATI = New Infragistics.Win.Misc.UltraLabel
        Me.checkRAZDOBLJESESMIJEPREKLAPATI = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1ZAMOOIDOSNOVAOSIGURANJA = New Infragistics.Win.Misc.UltraLabel
        Me.textZAMOOIDOSNOVAOSIGURANJA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDOSNOVAOSIGURANJA, textIDOSNOVAOSIGURANJA
        '
        Me.label1IDOSNOVAOSIGURANJA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDOSNOVAOSIGURANJA.Name = "label1IDOSNOVAOSIGURANJA"
        Me.label1IDOSNOVAOSIGURANJA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDOSNOVAOSIGURANJA.Text = "Šifra osnove osiguranja:"
        Me.textIDOSNOVAOSIGURANJA.ContextMenu = Me.contextMenu1
        Me.textIDOSNOVAOSIGURANJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOSNOVAOSIGURANJADataSet1, "OSNOVAOSIGURANJA.IDOSNOVAOSIGURANJA"))
        Me.textIDOSNOVAOSIGURANJA.Location = New System.Drawing.Point(240, 4)
        Me.textIDOSNOVAOSIGURANJA.MaxLength = 2
        Me.textIDOSNOVAOSIGURANJA.Name = "textIDOSNOVAOSIGURANJA"
        Me.textIDOSNOVAOSIGURANJA.Size = New System.Drawing.Size(40, 21)
        Me.textIDOSNOVAOSIGURANJA.TabIndex = 0
        Me.textIDOSNOVAOSIGURANJA.Tag = "IDOSNOVAOSIGURANJA"
        '
        'label1NAZIVOSNOVAOSIGURANJA, textNAZIVOSNOVAOSIGURANJA
        '
        Me.label1NAZIVOSNOVAOSIGURANJA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVOSNOVAOSIGURANJA.Name = "label1NAZIVOSNOVAOSIGURANJA"
        Me.label1NAZIVOSNOVAOSIGURANJA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVOSNOVAOSIGURANJA.Text = "Naziv osnove osiguranja:"
        Me.textNAZIVOSNOVAOSIGURANJA.ContextMenu = Me.contextMenu1
        Me.textNAZIVOSNOVAOSIGURANJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOSNOVAOSIGURANJADataSet1, "OSNOVAOSIGURANJA.NAZIVOSNOVAOSIGURANJA"))
        Me.textNAZIVOSNOVAOSIGURANJA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVOSNOVAOSIGURANJA.MaxLength = 100
        Me.textNAZIVOSNOVAOSIGURANJA.Name = "textNAZIVOSNOVAOSIGURANJA"
        Me.textNAZIVOSNOVAOSIGURANJA.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVOSNOVAOSIGURANJA.TabIndex = 1
        Me.textNAZIVOSNOVAOSIGURANJA.Tag = "NAZIVOSNOVAOSIGURANJA"
        '
        'label1RAZDOBLJESESMIJEPREKLAPATI, checkRAZDOBLJESESMIJEPREKLAPATI
        '
        Me.label1RAZDOBLJESESMIJEPREKLAPATI.Location = New System.Drawing.Point(3, 56)
        Me.label1RAZDOBLJESESMIJEPREKLAPATI.Name = "label1RAZDOBLJESESMIJEPREKLAPATI"
        Me.label1RAZDOBLJESESMIJEPREKLAPATI.Size = New System.Drawing.Size(230, 20)
        Me.label1RAZDOBLJESESMIJEPREKLAPATI.Text = "Razdoblja se smiju preklapati:"
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.ContextMenu = Me.contextMenu1
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dsOSNOVAOSIGURANJADataSet1, "OSNOVAOSIGURANJA.RAZDOBLJESESMIJEPREKLAPATI"))
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.Location = New System.Drawing.Point(240, 56)
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.Name = "checkRAZDOBLJESESMIJEPREKLAPATI"
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.Size = New System.Drawing.Size(20, 21)
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.TabIndex = 2
        Me.checkRAZDOBLJESESMIJEPREKLAPATI.Tag = "RAZDOBLJESESMIJEPREKLAPATI"
        '
        'label1ZAMOOIDOSNOVAOSIGURANJA, textZAMOOIDOSNOVAOSIGURANJA
        '
        Me.label1ZAMOOIDOSNOVAOSIGURANJA.Location = New System.Drawing.Point(3, 82)
        Me.label1ZAMOOIDOSNOVAOSIGURANJA.Name = "label1ZAMOOIDOSNOVAOSIGURANJA"
        Me.label1ZAMOOIDOSNOVAOSIGURANJA.Size = New System.Drawing.Size(230, 20)
        Me.label1ZAMOOIDOSNOVAOSIGURANJA.Text = "Osnova osiguranja za MO:"
        Me.textZAMOOIDOSNOVAOSIGURANJA.ContextMenu = Me.contextMenu1
        Me.textZAMOOIDOSNOVAOSIGURANJA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOSNOVAOSIGURANJADataSet1, "OSNOVAOSIGURANJA.ZAMOOIDOSNOVAOSIGURANJA"))
        Me.textZAMOOIDOSNOVAOSIGURANJA.Location = New System.Drawing.Point(240, 82)
        Me.textZAMOOIDOSNOVAOSIGURANJA.MaxLength = 2
        Me.textZAMOOIDOSNOVAOSIGURANJA.Name = "textZAMOOIDOSNOVAOSIGURANJA"
        Me.textZAMOOIDOSNOVAOSIGURANJA.Size = New System.Drawing.Size(90, 21)
        Me.textZAMOOIDOSNOVAOSIGURANJA.TabIndex = 3
        Me.textZAMOOIDOSNOVAOSIGURANJA.Tag = "ZAMOOIDOSNOVAOSIGURANJA"
        Me.textZAMOOIDOSNOVAOSIGURANJA.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectOSNOVAOSIGURANJAZAMOOIDOSNOVAOSIGURANJA"))
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1RAZDOBLJESESMIJEPREKLAPATI)
        Me.Form_Fill_Panel.Controls.Add(Me.checkRAZDOBLJESESMIJEPREKLAPATI)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZAMOOIDOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Controls.Add(Me.textZAMOOIDOSNOVAOSIGURANJA)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(760, 116)
        Me.Form_Fill_Panel.TabIndex = 0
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
        'errorProvider1
        '
        Me.errorProvider1.ContainerControl = Me
        Me.errorProvider1.DataMember = "OSNOVAOSIGURANJA"
        Me.errorProvider1.DataSource = Me.dsOSNOVAOSIGURANJADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'OSNOVAOSIGURANJAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "OSNOVAOSIGURANJAFormUserControl"
        Me.Size = New System.Drawing.Size(760, 116)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
