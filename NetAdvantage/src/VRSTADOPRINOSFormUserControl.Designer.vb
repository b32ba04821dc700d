Partial Class VRSTADOPRINOSFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDVRSTADOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDVRSTADOPRINOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVVRSTADOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVVRSTADOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsVRSTADOPRINOSDataSet1 As ZalbeNex.VRSTADOPRINOSDataSet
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
        Me.dsVRSTADOPRINOSDataSet1 = New ZalbeNex.VRSTADOPRINOSDataSet
        Me.label1IDVRSTADOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textIDVRSTADOPRINOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVVRSTADOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVVRSTADOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDVRSTADOPRINOS, textIDVRSTADOPRINOS
        '
        Me.label1IDVRSTADOPRINOS.Location = New System.Drawing.Point(3, 4)
        Me.label1IDVRSTADOPRINOS.Name = "label1IDVRSTADOPRINOS"
        Me.label1IDVRSTADOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1IDVRSTADOPRINOS.Text = "Šifra vrste doprinosa:"
        Me.textIDVRSTADOPRINOS.ContextMenu = Me.contextMenu1
        Me.textIDVRSTADOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVRSTADOPRINOSDataSet1, "VRSTADOPRINOS.IDVRSTADOPRINOS"))
        Me.textIDVRSTADOPRINOS.Location = New System.Drawing.Point(240, 4)
        Me.textIDVRSTADOPRINOS.MaskInput = "{LOC}-nnnnn"
        Me.textIDVRSTADOPRINOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDVRSTADOPRINOS.Name = "textIDVRSTADOPRINOS"
        Me.textIDVRSTADOPRINOS.Size = New System.Drawing.Size(100, 21)
        Me.textIDVRSTADOPRINOS.TabIndex = 0
        Me.textIDVRSTADOPRINOS.Tag = "IDVRSTADOPRINOS"
        '
        'label1NAZIVVRSTADOPRINOS, textNAZIVVRSTADOPRINOS
        '
        Me.label1NAZIVVRSTADOPRINOS.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVVRSTADOPRINOS.Name = "label1NAZIVVRSTADOPRINOS"
        Me.label1NAZIVVRSTADOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVVRSTADOPRINOS.Text = "Naziv vrste doprinosa:"
        Me.textNAZIVVRSTADOPRINOS.ContextMenu = Me.contextMenu1
        Me.textNAZIVVRSTADOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVRSTADOPRINOSDataSet1, "VRSTADOPRINOS.NAZIVVRSTADOPRINOS"))
        Me.textNAZIVVRSTADOPRINOS.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVVRSTADOPRINOS.MaxLength = 50
        Me.textNAZIVVRSTADOPRINOS.Name = "textNAZIVVRSTADOPRINOS"
        Me.textNAZIVVRSTADOPRINOS.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVVRSTADOPRINOS.TabIndex = 1
        Me.textNAZIVVRSTADOPRINOS.Tag = "NAZIVVRSTADOPRINOS"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDVRSTADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDVRSTADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVVRSTADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVRSTADOPRINOS)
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
        Me.errorProvider1.DataMember = "VRSTADOPRINOS"
        Me.errorProvider1.DataSource = Me.dsVRSTADOPRINOSDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'VRSTADOPRINOSFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "VRSTADOPRINOSFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
