Partial Class BRACNOSTANJEFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBRACNOSTANJE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVBRACNOSTANJE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVBRACNOSTANJE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsBRACNOSTANJEDataSet1 As ZalbeNex.BRACNOSTANJEDataSet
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
        Me.dsBRACNOSTANJEDataSet1 = New ZalbeNex.BRACNOSTANJEDataSet
        Me.label1IDBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBRACNOSTANJE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVBRACNOSTANJE = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVBRACNOSTANJE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDBRACNOSTANJE, textIDBRACNOSTANJE
        '
        Me.label1IDBRACNOSTANJE.Location = New System.Drawing.Point(3, 4)
        Me.label1IDBRACNOSTANJE.Name = "label1IDBRACNOSTANJE"
        Me.label1IDBRACNOSTANJE.Size = New System.Drawing.Size(230, 20)
        Me.label1IDBRACNOSTANJE.Text = "Šifra bračnog stanja:"
        Me.textIDBRACNOSTANJE.ContextMenu = Me.contextMenu1
        Me.textIDBRACNOSTANJE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBRACNOSTANJEDataSet1, "BRACNOSTANJE.IDBRACNOSTANJE"))
        Me.textIDBRACNOSTANJE.Location = New System.Drawing.Point(240, 4)
        Me.textIDBRACNOSTANJE.MaskInput = "{LOC}-nnnnn"
        Me.textIDBRACNOSTANJE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDBRACNOSTANJE.Name = "textIDBRACNOSTANJE"
        Me.textIDBRACNOSTANJE.Size = New System.Drawing.Size(100, 21)
        Me.textIDBRACNOSTANJE.TabIndex = 0
        Me.textIDBRACNOSTANJE.Tag = "IDBRACNOSTANJE"
        '
        'label1NAZIVBRACNOSTANJE, textNAZIVBRACNOSTANJE
        '
        Me.label1NAZIVBRACNOSTANJE.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVBRACNOSTANJE.Name = "label1NAZIVBRACNOSTANJE"
        Me.label1NAZIVBRACNOSTANJE.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVBRACNOSTANJE.Text = "Naziv bračnog stanja:"
        Me.textNAZIVBRACNOSTANJE.ContextMenu = Me.contextMenu1
        Me.textNAZIVBRACNOSTANJE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBRACNOSTANJEDataSet1, "BRACNOSTANJE.NAZIVBRACNOSTANJE"))
        Me.textNAZIVBRACNOSTANJE.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVBRACNOSTANJE.MaxLength = 50
        Me.textNAZIVBRACNOSTANJE.Name = "textNAZIVBRACNOSTANJE"
        Me.textNAZIVBRACNOSTANJE.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVBRACNOSTANJE.TabIndex = 1
        Me.textNAZIVBRACNOSTANJE.Tag = "NAZIVBRACNOSTANJE"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDBRACNOSTANJE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDBRACNOSTANJE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBRACNOSTANJE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVBRACNOSTANJE)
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
        Me.errorProvider1.DataMember = "BRACNOSTANJE"
        Me.errorProvider1.DataSource = Me.dsBRACNOSTANJEDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'BRACNOSTANJEFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "BRACNOSTANJEFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
