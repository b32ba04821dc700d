Partial Class VRSTAOBUSTAVEFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1VRSTAOBUSTAVE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVRSTAOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVVRSTAOBUSTAVE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVVRSTAOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsVRSTAOBUSTAVEDataSet1 As ZalbeNex.VRSTAOBUSTAVEDataSet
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
        Me.dsVRSTAOBUSTAVEDataSet1 = New ZalbeNex.VRSTAOBUSTAVEDataSet
        Me.label1VRSTAOBUSTAVE = New Infragistics.Win.Misc.UltraLabel
        Me.textVRSTAOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVVRSTAOBUSTAVE = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVVRSTAOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1VRSTAOBUSTAVE, textVRSTAOBUSTAVE
        '
        Me.label1VRSTAOBUSTAVE.Location = New System.Drawing.Point(3, 4)
        Me.label1VRSTAOBUSTAVE.Name = "label1VRSTAOBUSTAVE"
        Me.label1VRSTAOBUSTAVE.Size = New System.Drawing.Size(230, 20)
        Me.label1VRSTAOBUSTAVE.Text = "Šifra vrste obustave:"
        Me.textVRSTAOBUSTAVE.ContextMenu = Me.contextMenu1
        Me.textVRSTAOBUSTAVE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVRSTAOBUSTAVEDataSet1, "VRSTEOBUSTAVA.VRSTAOBUSTAVE"))
        Me.textVRSTAOBUSTAVE.Location = New System.Drawing.Point(240, 4)
        Me.textVRSTAOBUSTAVE.MaskInput = "{LOC}-nnnnn"
        Me.textVRSTAOBUSTAVE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textVRSTAOBUSTAVE.Name = "textVRSTAOBUSTAVE"
        Me.textVRSTAOBUSTAVE.Size = New System.Drawing.Size(100, 21)
        Me.textVRSTAOBUSTAVE.TabIndex = 0
        Me.textVRSTAOBUSTAVE.Tag = "VRSTAOBUSTAVE"
        '
        'label1NAZIVVRSTAOBUSTAVE, textNAZIVVRSTAOBUSTAVE
        '
        Me.label1NAZIVVRSTAOBUSTAVE.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVVRSTAOBUSTAVE.Name = "label1NAZIVVRSTAOBUSTAVE"
        Me.label1NAZIVVRSTAOBUSTAVE.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVVRSTAOBUSTAVE.Text = "Naziv vrste obustave:"
        Me.textNAZIVVRSTAOBUSTAVE.ContextMenu = Me.contextMenu1
        Me.textNAZIVVRSTAOBUSTAVE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVRSTAOBUSTAVEDataSet1, "VRSTEOBUSTAVA.NAZIVVRSTAOBUSTAVE"))
        Me.textNAZIVVRSTAOBUSTAVE.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVVRSTAOBUSTAVE.MaxLength = 50
        Me.textNAZIVVRSTAOBUSTAVE.Name = "textNAZIVVRSTAOBUSTAVE"
        Me.textNAZIVVRSTAOBUSTAVE.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVVRSTAOBUSTAVE.TabIndex = 1
        Me.textNAZIVVRSTAOBUSTAVE.Tag = "NAZIVVRSTAOBUSTAVE"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1VRSTAOBUSTAVE)
        Me.Form_Fill_Panel.Controls.Add(Me.textVRSTAOBUSTAVE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVVRSTAOBUSTAVE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVRSTAOBUSTAVE)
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
        Me.errorProvider1.DataMember = "VRSTEOBUSTAVA"
        Me.errorProvider1.DataSource = Me.dsVRSTAOBUSTAVEDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'VRSTAOBUSTAVEFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "VRSTAOBUSTAVEFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
