Partial Class ORGDIOFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDORGDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDORGDIO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ORGANIZACIJSKIDIO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textORGANIZACIJSKIDIO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsORGDIODataSet1 As ZalbeNex.ORGDIODataSet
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
        Me.dsORGDIODataSet1 = New ZalbeNex.ORGDIODataSet
        Me.label1IDORGDIO = New Infragistics.Win.Misc.UltraLabel
        Me.textIDORGDIO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ORGANIZACIJSKIDIO = New Infragistics.Win.Misc.UltraLabel
        Me.textORGANIZACIJSKIDIO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDORGDIO, textIDORGDIO
        '
        Me.label1IDORGDIO.Location = New System.Drawing.Point(3, 4)
        Me.label1IDORGDIO.Name = "label1IDORGDIO"
        Me.label1IDORGDIO.Size = New System.Drawing.Size(230, 20)
        Me.label1IDORGDIO.Text = "Šifra organizacijske jedinice:"
        Me.textIDORGDIO.ContextMenu = Me.contextMenu1
        Me.textIDORGDIO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsORGDIODataSet1, "ORGDIO.IDORGDIO"))
        Me.textIDORGDIO.Location = New System.Drawing.Point(240, 4)
        Me.textIDORGDIO.MaskInput = "{LOC}-nnnnn"
        Me.textIDORGDIO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDORGDIO.Name = "textIDORGDIO"
        Me.textIDORGDIO.Size = New System.Drawing.Size(100, 21)
        Me.textIDORGDIO.TabIndex = 0
        Me.textIDORGDIO.Tag = "IDORGDIO"
        '
        'label1ORGANIZACIJSKIDIO, textORGANIZACIJSKIDIO
        '
        Me.label1ORGANIZACIJSKIDIO.Location = New System.Drawing.Point(3, 30)
        Me.label1ORGANIZACIJSKIDIO.Name = "label1ORGANIZACIJSKIDIO"
        Me.label1ORGANIZACIJSKIDIO.Size = New System.Drawing.Size(230, 20)
        Me.label1ORGANIZACIJSKIDIO.Text = "Organizacijska jedinica:"
        Me.textORGANIZACIJSKIDIO.ContextMenu = Me.contextMenu1
        Me.textORGANIZACIJSKIDIO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsORGDIODataSet1, "ORGDIO.ORGANIZACIJSKIDIO"))
        Me.textORGANIZACIJSKIDIO.Location = New System.Drawing.Point(240, 30)
        Me.textORGANIZACIJSKIDIO.MaxLength = 50
        Me.textORGANIZACIJSKIDIO.Name = "textORGANIZACIJSKIDIO"
        Me.textORGANIZACIJSKIDIO.Size = New System.Drawing.Size(412, 21)
        Me.textORGANIZACIJSKIDIO.TabIndex = 1
        Me.textORGANIZACIJSKIDIO.Tag = "ORGANIZACIJSKIDIO"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDORGDIO)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDORGDIO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ORGANIZACIJSKIDIO)
        Me.Form_Fill_Panel.Controls.Add(Me.textORGANIZACIJSKIDIO)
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
        Me.errorProvider1.DataMember = "ORGDIO"
        Me.errorProvider1.DataSource = Me.dsORGDIODataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'ORGDIOFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ORGDIOFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
