Partial Class OPCINAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDOPCINE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDOPCINE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVOPCINE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVOPCINE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIREZ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIREZ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VBDIOPCINA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVBDIOPCINA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ZRNOPCINA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textZRNOPCINA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsOPCINADataSet1 As ZalbeNex.OPCINADataSet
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
        Me.dsOPCINADataSet1 = New ZalbeNex.OPCINADataSet
        Me.label1IDOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDOPCINE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVOPCINE = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVOPCINE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIREZ = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIREZ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1VBDIOPCINA = New Infragistics.Win.Misc.UltraLabel
        Me.textVBDIOPCINA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ZRNOPCINA = New Infragistics.Win.Misc.UltraLabel
        Me.textZRNOPCINA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDOPCINE, textIDOPCINE
        '
        Me.label1IDOPCINE.Location = New System.Drawing.Point(3, 4)
        Me.label1IDOPCINE.Name = "label1IDOPCINE"
        Me.label1IDOPCINE.Size = New System.Drawing.Size(230, 20)
        Me.label1IDOPCINE.Text = "Šifra općine:"
        Me.textIDOPCINE.ContextMenu = Me.contextMenu1
        Me.textIDOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOPCINADataSet1, "OPCINA.IDOPCINE"))
        Me.textIDOPCINE.Location = New System.Drawing.Point(240, 4)
        Me.textIDOPCINE.MaxLength = 4
        Me.textIDOPCINE.Name = "textIDOPCINE"
        Me.textIDOPCINE.Size = New System.Drawing.Size(44, 21)
        Me.textIDOPCINE.TabIndex = 0
        Me.textIDOPCINE.Tag = "IDOPCINE"
        '
        'label1NAZIVOPCINE, textNAZIVOPCINE
        '
        Me.label1NAZIVOPCINE.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVOPCINE.Name = "label1NAZIVOPCINE"
        Me.label1NAZIVOPCINE.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVOPCINE.Text = "Naziv općine:"
        Me.textNAZIVOPCINE.ContextMenu = Me.contextMenu1
        Me.textNAZIVOPCINE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOPCINADataSet1, "OPCINA.NAZIVOPCINE"))
        Me.textNAZIVOPCINE.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVOPCINE.MaxLength = 50
        Me.textNAZIVOPCINE.Name = "textNAZIVOPCINE"
        Me.textNAZIVOPCINE.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVOPCINE.TabIndex = 1
        Me.textNAZIVOPCINE.Tag = "NAZIVOPCINE"
        '
        'label1PRIREZ, textPRIREZ
        '
        Me.label1PRIREZ.Location = New System.Drawing.Point(3, 56)
        Me.label1PRIREZ.Name = "label1PRIREZ"
        Me.label1PRIREZ.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIREZ.Text = "Prirez:"
        Me.textPRIREZ.ContextMenu = Me.contextMenu1
        Me.textPRIREZ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOPCINADataSet1, "OPCINA.PRIREZ"))
        Me.textPRIREZ.Location = New System.Drawing.Point(240, 56)
        Me.textPRIREZ.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textPRIREZ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textPRIREZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textPRIREZ.Nullable = False
        Me.textPRIREZ.Name = "textPRIREZ"
        Me.textPRIREZ.Size = New System.Drawing.Size(100, 21)
        Me.textPRIREZ.TabIndex = 2
        Me.textPRIREZ.Tag = "PRIREZ"
        '
        'label1VBDIOPCINA, textVBDIOPCINA
        '
        Me.label1VBDIOPCINA.Location = New System.Drawing.Point(3, 82)
        Me.label1VBDIOPCINA.Name = "label1VBDIOPCINA"
        Me.label1VBDIOPCINA.Size = New System.Drawing.Size(230, 20)
        Me.label1VBDIOPCINA.Text = "VBDI:"
        Me.textVBDIOPCINA.ContextMenu = Me.contextMenu1
        Me.textVBDIOPCINA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOPCINADataSet1, "OPCINA.VBDIOPCINA"))
        Me.textVBDIOPCINA.Location = New System.Drawing.Point(240, 82)
        Me.textVBDIOPCINA.MaxLength = 7
        Me.textVBDIOPCINA.Name = "textVBDIOPCINA"
        Me.textVBDIOPCINA.Size = New System.Drawing.Size(68, 21)
        Me.textVBDIOPCINA.TabIndex = 3
        Me.textVBDIOPCINA.Tag = "VBDIOPCINA"
        '
        'label1ZRNOPCINA, textZRNOPCINA
        '
        Me.label1ZRNOPCINA.Location = New System.Drawing.Point(3, 108)
        Me.label1ZRNOPCINA.Name = "label1ZRNOPCINA"
        Me.label1ZRNOPCINA.Size = New System.Drawing.Size(230, 20)
        Me.label1ZRNOPCINA.Text = "Žiro račun:"
        Me.textZRNOPCINA.ContextMenu = Me.contextMenu1
        Me.textZRNOPCINA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOPCINADataSet1, "OPCINA.ZRNOPCINA"))
        Me.textZRNOPCINA.Location = New System.Drawing.Point(240, 108)
        Me.textZRNOPCINA.MaxLength = 10
        Me.textZRNOPCINA.Name = "textZRNOPCINA"
        Me.textZRNOPCINA.Size = New System.Drawing.Size(92, 21)
        Me.textZRNOPCINA.TabIndex = 4
        Me.textZRNOPCINA.Tag = "ZRNOPCINA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOPCINE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOPCINE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVOPCINE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOPCINE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIREZ)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VBDIOPCINA)
        Me.Form_Fill_Panel.Controls.Add(Me.textVBDIOPCINA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZRNOPCINA)
        Me.Form_Fill_Panel.Controls.Add(Me.textZRNOPCINA)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 142)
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
        Me.errorProvider1.DataMember = "OPCINA"
        Me.errorProvider1.DataSource = Me.dsOPCINADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'OPCINAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "OPCINAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 142)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
