Partial Class VALUTEFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDVALUTA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDVALUTA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVVALUTA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVVALUTA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TECAJ As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTECAJ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private dsVALUTEDataSet1 As ZalbeNex.VALUTEDataSet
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
        Me.dsVALUTEDataSet1 = New ZalbeNex.VALUTEDataSet
        Me.label1IDVALUTA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDVALUTA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVVALUTA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVVALUTA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TECAJ = New Infragistics.Win.Misc.UltraLabel
        Me.textTECAJ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDVALUTA, textIDVALUTA
        '
        Me.label1IDVALUTA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDVALUTA.Name = "label1IDVALUTA"
        Me.label1IDVALUTA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDVALUTA.Text = "Šifra valute:"
        Me.textIDVALUTA.ContextMenu = Me.contextMenu1
        Me.textIDVALUTA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVALUTEDataSet1, "VALUTE.IDVALUTA"))
        Me.textIDVALUTA.Location = New System.Drawing.Point(240, 4)
        Me.textIDVALUTA.MaskInput = "{LOC}-nnnnn"
        Me.textIDVALUTA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDVALUTA.Name = "textIDVALUTA"
        Me.textIDVALUTA.Size = New System.Drawing.Size(100, 21)
        Me.textIDVALUTA.TabIndex = 0
        Me.textIDVALUTA.Tag = "IDVALUTA"
        '
        'label1NAZIVVALUTA, textNAZIVVALUTA
        '
        Me.label1NAZIVVALUTA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVVALUTA.Name = "label1NAZIVVALUTA"
        Me.label1NAZIVVALUTA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVVALUTA.Text = "Naziv valute:"
        Me.textNAZIVVALUTA.ContextMenu = Me.contextMenu1
        Me.textNAZIVVALUTA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVALUTEDataSet1, "VALUTE.NAZIVVALUTA"))
        Me.textNAZIVVALUTA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVVALUTA.MaxLength = 50
        Me.textNAZIVVALUTA.Name = "textNAZIVVALUTA"
        Me.textNAZIVVALUTA.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVVALUTA.TabIndex = 1
        Me.textNAZIVVALUTA.Tag = "NAZIVVALUTA"
        '
        'label1TECAJ, textTECAJ
        '
        Me.label1TECAJ.Location = New System.Drawing.Point(3, 56)
        Me.label1TECAJ.Name = "label1TECAJ"
        Me.label1TECAJ.Size = New System.Drawing.Size(230, 20)
        Me.label1TECAJ.Text = "Tečaj:"
        Me.textTECAJ.ContextMenu = Me.contextMenu1
        Me.textTECAJ.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVALUTEDataSet1, "VALUTE.TECAJ"))
        Me.textTECAJ.Location = New System.Drawing.Point(240, 56)
        Me.textTECAJ.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textTECAJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textTECAJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textTECAJ.Nullable = True
        Me.textTECAJ.Name = "textTECAJ"
        Me.textTECAJ.Size = New System.Drawing.Size(100, 21)
        Me.textTECAJ.TabIndex = 2
        Me.textTECAJ.Tag = "TECAJ"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDVALUTA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDVALUTA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVVALUTA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVALUTA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1TECAJ)
        Me.Form_Fill_Panel.Controls.Add(Me.textTECAJ)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 90)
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
        Me.errorProvider1.DataMember = "VALUTE"
        Me.errorProvider1.DataSource = Me.dsVALUTEDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'VALUTEFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "VALUTEFormUserControl"
        Me.Size = New System.Drawing.Size(700, 90)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
