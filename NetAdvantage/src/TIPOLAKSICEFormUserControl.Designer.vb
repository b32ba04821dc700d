Partial Class TIPOLAKSICEFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDTIPOLAKSICE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDTIPOLAKSICE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVTIPOLAKSICE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVTIPOLAKSICE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsTIPOLAKSICEDataSet1 As ZalbeNex.TIPOLAKSICEDataSet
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
        Me.dsTIPOLAKSICEDataSet1 = New ZalbeNex.TIPOLAKSICEDataSet
        Me.label1IDTIPOLAKSICE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDTIPOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVTIPOLAKSICE = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVTIPOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDTIPOLAKSICE, textIDTIPOLAKSICE
        '
        Me.label1IDTIPOLAKSICE.Location = New System.Drawing.Point(3, 4)
        Me.label1IDTIPOLAKSICE.Name = "label1IDTIPOLAKSICE"
        Me.label1IDTIPOLAKSICE.Size = New System.Drawing.Size(230, 20)
        Me.label1IDTIPOLAKSICE.Text = "Šifra tipa olakšice:"
        Me.textIDTIPOLAKSICE.ContextMenu = Me.contextMenu1
        Me.textIDTIPOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsTIPOLAKSICEDataSet1, "TIPOLAKSICE.IDTIPOLAKSICE"))
        Me.textIDTIPOLAKSICE.Location = New System.Drawing.Point(240, 4)
        Me.textIDTIPOLAKSICE.MaskInput = "{LOC}-nnnnn"
        Me.textIDTIPOLAKSICE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDTIPOLAKSICE.Name = "textIDTIPOLAKSICE"
        Me.textIDTIPOLAKSICE.Size = New System.Drawing.Size(100, 21)
        Me.textIDTIPOLAKSICE.TabIndex = 0
        Me.textIDTIPOLAKSICE.Tag = "IDTIPOLAKSICE"
        '
        'label1NAZIVTIPOLAKSICE, textNAZIVTIPOLAKSICE
        '
        Me.label1NAZIVTIPOLAKSICE.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVTIPOLAKSICE.Name = "label1NAZIVTIPOLAKSICE"
        Me.label1NAZIVTIPOLAKSICE.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVTIPOLAKSICE.Text = "Naziv tipa olakšice:"
        Me.textNAZIVTIPOLAKSICE.ContextMenu = Me.contextMenu1
        Me.textNAZIVTIPOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsTIPOLAKSICEDataSet1, "TIPOLAKSICE.NAZIVTIPOLAKSICE"))
        Me.textNAZIVTIPOLAKSICE.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVTIPOLAKSICE.MaxLength = 50
        Me.textNAZIVTIPOLAKSICE.Name = "textNAZIVTIPOLAKSICE"
        Me.textNAZIVTIPOLAKSICE.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVTIPOLAKSICE.TabIndex = 1
        Me.textNAZIVTIPOLAKSICE.Tag = "NAZIVTIPOLAKSICE"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDTIPOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDTIPOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVTIPOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVTIPOLAKSICE)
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
        Me.errorProvider1.DataMember = "TIPOLAKSICE"
        Me.errorProvider1.DataSource = Me.dsTIPOLAKSICEDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'TIPOLAKSICEFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "TIPOLAKSICEFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
