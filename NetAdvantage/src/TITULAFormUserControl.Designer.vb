Partial Class TITULAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDTITULA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDTITULA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVTITULA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVTITULA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsTITULADataSet1 As ZalbeNex.TITULADataSet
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
        Me.dsTITULADataSet1 = New ZalbeNex.TITULADataSet
        Me.label1IDTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDTITULA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVTITULA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVTITULA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDTITULA, textIDTITULA
        '
        Me.label1IDTITULA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDTITULA.Name = "label1IDTITULA"
        Me.label1IDTITULA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDTITULA.Text = "Šifra titule:"
        Me.textIDTITULA.ContextMenu = Me.contextMenu1
        Me.textIDTITULA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsTITULADataSet1, "TITULA.IDTITULA"))
        Me.textIDTITULA.Location = New System.Drawing.Point(240, 4)
        Me.textIDTITULA.MaskInput = "{LOC}-nnnnn"
        Me.textIDTITULA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDTITULA.Name = "textIDTITULA"
        Me.textIDTITULA.Size = New System.Drawing.Size(100, 21)
        Me.textIDTITULA.TabIndex = 0
        Me.textIDTITULA.Tag = "IDTITULA"
        '
        'label1NAZIVTITULA, textNAZIVTITULA
        '
        Me.label1NAZIVTITULA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVTITULA.Name = "label1NAZIVTITULA"
        Me.label1NAZIVTITULA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVTITULA.Text = "Naziv titule:"
        Me.textNAZIVTITULA.ContextMenu = Me.contextMenu1
        Me.textNAZIVTITULA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsTITULADataSet1, "TITULA.NAZIVTITULA"))
        Me.textNAZIVTITULA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVTITULA.MaxLength = 50
        Me.textNAZIVTITULA.Name = "textNAZIVTITULA"
        Me.textNAZIVTITULA.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVTITULA.TabIndex = 1
        Me.textNAZIVTITULA.Tag = "NAZIVTITULA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDTITULA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDTITULA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVTITULA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVTITULA)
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
        Me.errorProvider1.DataMember = "TITULA"
        Me.errorProvider1.DataSource = Me.dsTITULADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'TITULAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "TITULAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
