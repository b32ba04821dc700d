Partial Class TIPIZNOSAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDTIPAIZNOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDTIPAIZNOSA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVTIPAIZNOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVTIPAIZNOSA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsTIPIZNOSADataSet1 As ZalbeNex.TIPIZNOSADataSet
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
        Me.dsTIPIZNOSADataSet1 = New ZalbeNex.TIPIZNOSADataSet
        Me.label1IDTIPAIZNOSA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDTIPAIZNOSA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVTIPAIZNOSA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVTIPAIZNOSA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDTIPAIZNOSA, textIDTIPAIZNOSA
        '
        Me.label1IDTIPAIZNOSA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDTIPAIZNOSA.Name = "label1IDTIPAIZNOSA"
        Me.label1IDTIPAIZNOSA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDTIPAIZNOSA.Text = "Šifra tipa iznosa:"
        Me.textIDTIPAIZNOSA.ContextMenu = Me.contextMenu1
        Me.textIDTIPAIZNOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsTIPIZNOSADataSet1, "TIPIZNOSA.IDTIPAIZNOSA"))
        Me.textIDTIPAIZNOSA.Location = New System.Drawing.Point(240, 4)
        Me.textIDTIPAIZNOSA.MaskInput = "{LOC}-nnnnn"
        Me.textIDTIPAIZNOSA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDTIPAIZNOSA.Name = "textIDTIPAIZNOSA"
        Me.textIDTIPAIZNOSA.Size = New System.Drawing.Size(100, 21)
        Me.textIDTIPAIZNOSA.TabIndex = 0
        Me.textIDTIPAIZNOSA.Tag = "IDTIPAIZNOSA"
        '
        'label1NAZIVTIPAIZNOSA, textNAZIVTIPAIZNOSA
        '
        Me.label1NAZIVTIPAIZNOSA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVTIPAIZNOSA.Name = "label1NAZIVTIPAIZNOSA"
        Me.label1NAZIVTIPAIZNOSA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVTIPAIZNOSA.Text = "Naziv tipa iznosa:"
        Me.textNAZIVTIPAIZNOSA.ContextMenu = Me.contextMenu1
        Me.textNAZIVTIPAIZNOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsTIPIZNOSADataSet1, "TIPIZNOSA.NAZIVTIPAIZNOSA"))
        Me.textNAZIVTIPAIZNOSA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVTIPAIZNOSA.MaxLength = 50
        Me.textNAZIVTIPAIZNOSA.Name = "textNAZIVTIPAIZNOSA"
        Me.textNAZIVTIPAIZNOSA.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVTIPAIZNOSA.TabIndex = 1
        Me.textNAZIVTIPAIZNOSA.Tag = "NAZIVTIPAIZNOSA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDTIPAIZNOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDTIPAIZNOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVTIPAIZNOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVTIPAIZNOSA)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 64)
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
        Me.errorProvider1.DataMember = "TIPIZNOSA"
        Me.errorProvider1.DataSource = Me.dsTIPIZNOSADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'TIPIZNOSAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "TIPIZNOSAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
