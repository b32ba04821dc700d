Partial Class STRUCNASPREMAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVSTRUCNASPREMA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVSTRUCNASPREMA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsSTRUCNASPREMADataSet1 As ZalbeNex.STRUCNASPREMADataSet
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
        Me.dsSTRUCNASPREMADataSet1 = New ZalbeNex.STRUCNASPREMADataSet
        Me.label1IDSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDSTRUCNASPREMA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVSTRUCNASPREMA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVSTRUCNASPREMA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDSTRUCNASPREMA, textIDSTRUCNASPREMA
        '
        Me.label1IDSTRUCNASPREMA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDSTRUCNASPREMA.Name = "label1IDSTRUCNASPREMA"
        Me.label1IDSTRUCNASPREMA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDSTRUCNASPREMA.Text = "Šifra stručne spreme:"
        Me.textIDSTRUCNASPREMA.ContextMenu = Me.contextMenu1
        Me.textIDSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsSTRUCNASPREMADataSet1, "STRUCNASPREMA.IDSTRUCNASPREMA"))
        Me.textIDSTRUCNASPREMA.Location = New System.Drawing.Point(240, 4)
        Me.textIDSTRUCNASPREMA.MaskInput = "{LOC}-nnnnn"
        Me.textIDSTRUCNASPREMA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDSTRUCNASPREMA.Name = "textIDSTRUCNASPREMA"
        Me.textIDSTRUCNASPREMA.Size = New System.Drawing.Size(100, 21)
        Me.textIDSTRUCNASPREMA.TabIndex = 0
        Me.textIDSTRUCNASPREMA.Tag = "IDSTRUCNASPREMA"
        '
        'label1NAZIVSTRUCNASPREMA, textNAZIVSTRUCNASPREMA
        '
        Me.label1NAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVSTRUCNASPREMA.Name = "label1NAZIVSTRUCNASPREMA"
        Me.label1NAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVSTRUCNASPREMA.Text = "Naziv stručne spreme:"
        Me.textNAZIVSTRUCNASPREMA.ContextMenu = Me.contextMenu1
        Me.textNAZIVSTRUCNASPREMA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsSTRUCNASPREMADataSet1, "STRUCNASPREMA.NAZIVSTRUCNASPREMA"))
        Me.textNAZIVSTRUCNASPREMA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVSTRUCNASPREMA.MaxLength = 50
        Me.textNAZIVSTRUCNASPREMA.Name = "textNAZIVSTRUCNASPREMA"
        Me.textNAZIVSTRUCNASPREMA.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVSTRUCNASPREMA.TabIndex = 1
        Me.textNAZIVSTRUCNASPREMA.Tag = "NAZIVSTRUCNASPREMA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDSTRUCNASPREMA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDSTRUCNASPREMA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVSTRUCNASPREMA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVSTRUCNASPREMA)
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
        Me.errorProvider1.DataMember = "STRUCNASPREMA"
        Me.errorProvider1.DataSource = Me.dsSTRUCNASPREMADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'STRUCNASPREMAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "STRUCNASPREMAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
