Partial Class RADNOMJESTOFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRADNOMJESTO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVRADNOMJESTO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVRADNOMJESTO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsRADNOMJESTODataSet1 As ZalbeNex.RADNOMJESTODataSet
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
        Me.dsRADNOMJESTODataSet1 = New ZalbeNex.RADNOMJESTODataSet
        Me.label1IDRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRADNOMJESTO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVRADNOMJESTO = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVRADNOMJESTO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDRADNOMJESTO, textIDRADNOMJESTO
        '
        Me.label1IDRADNOMJESTO.Location = New System.Drawing.Point(3, 4)
        Me.label1IDRADNOMJESTO.Name = "label1IDRADNOMJESTO"
        Me.label1IDRADNOMJESTO.Size = New System.Drawing.Size(230, 20)
        Me.label1IDRADNOMJESTO.Text = "Šifra radnog mjesta:"
        Me.textIDRADNOMJESTO.ContextMenu = Me.contextMenu1
        Me.textIDRADNOMJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNOMJESTODataSet1, "RADNOMJESTO.IDRADNOMJESTO"))
        Me.textIDRADNOMJESTO.Location = New System.Drawing.Point(240, 4)
        Me.textIDRADNOMJESTO.MaskInput = "{LOC}-nnnnn"
        Me.textIDRADNOMJESTO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDRADNOMJESTO.Name = "textIDRADNOMJESTO"
        Me.textIDRADNOMJESTO.Size = New System.Drawing.Size(100, 21)
        Me.textIDRADNOMJESTO.TabIndex = 0
        Me.textIDRADNOMJESTO.Tag = "IDRADNOMJESTO"
        '
        'label1NAZIVRADNOMJESTO, textNAZIVRADNOMJESTO
        '
        Me.label1NAZIVRADNOMJESTO.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVRADNOMJESTO.Name = "label1NAZIVRADNOMJESTO"
        Me.label1NAZIVRADNOMJESTO.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVRADNOMJESTO.Text = "Naziv radnog mjesta:"
        Me.textNAZIVRADNOMJESTO.ContextMenu = Me.contextMenu1
        Me.textNAZIVRADNOMJESTO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRADNOMJESTODataSet1, "RADNOMJESTO.NAZIVRADNOMJESTO"))
        Me.textNAZIVRADNOMJESTO.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVRADNOMJESTO.MaxLength = 50
        Me.textNAZIVRADNOMJESTO.Name = "textNAZIVRADNOMJESTO"
        Me.textNAZIVRADNOMJESTO.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVRADNOMJESTO.TabIndex = 1
        Me.textNAZIVRADNOMJESTO.Tag = "NAZIVRADNOMJESTO"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDRADNOMJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDRADNOMJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVRADNOMJESTO)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVRADNOMJESTO)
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
        Me.errorProvider1.DataMember = "RADNOMJESTO"
        Me.errorProvider1.DataSource = Me.dsRADNOMJESTODataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'RADNOMJESTOFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "RADNOMJESTOFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
