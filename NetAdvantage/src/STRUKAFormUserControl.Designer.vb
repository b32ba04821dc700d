Partial Class STRUKAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDSTRUKA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVSTRUKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVSTRUKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsSTRUKADataSet1 As ZalbeNex.STRUKADataSet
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
        Me.dsSTRUKADataSet1 = New ZalbeNex.STRUKADataSet
        Me.label1IDSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDSTRUKA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVSTRUKA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVSTRUKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDSTRUKA, textIDSTRUKA
        '
        Me.label1IDSTRUKA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDSTRUKA.Name = "label1IDSTRUKA"
        Me.label1IDSTRUKA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDSTRUKA.Text = "Šifra struke:"
        Me.textIDSTRUKA.ContextMenu = Me.contextMenu1
        Me.textIDSTRUKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsSTRUKADataSet1, "STRUKA.IDSTRUKA"))
        Me.textIDSTRUKA.Location = New System.Drawing.Point(240, 4)
        Me.textIDSTRUKA.MaskInput = "{LOC}-nnnnn"
        Me.textIDSTRUKA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDSTRUKA.Name = "textIDSTRUKA"
        Me.textIDSTRUKA.Size = New System.Drawing.Size(100, 21)
        Me.textIDSTRUKA.TabIndex = 0
        Me.textIDSTRUKA.Tag = "IDSTRUKA"
        '
        'label1NAZIVSTRUKA, textNAZIVSTRUKA
        '
        Me.label1NAZIVSTRUKA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVSTRUKA.Name = "label1NAZIVSTRUKA"
        Me.label1NAZIVSTRUKA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVSTRUKA.Text = "Naziv struke:"
        Me.textNAZIVSTRUKA.ContextMenu = Me.contextMenu1
        Me.textNAZIVSTRUKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsSTRUKADataSet1, "STRUKA.NAZIVSTRUKA"))
        Me.textNAZIVSTRUKA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVSTRUKA.MaxLength = 50
        Me.textNAZIVSTRUKA.Name = "textNAZIVSTRUKA"
        Me.textNAZIVSTRUKA.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVSTRUKA.TabIndex = 1
        Me.textNAZIVSTRUKA.Tag = "NAZIVSTRUKA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDSTRUKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDSTRUKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVSTRUKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVSTRUKA)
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
        Me.errorProvider1.DataMember = "STRUKA"
        Me.errorProvider1.DataSource = Me.dsSTRUKADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'STRUKAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "STRUKAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
