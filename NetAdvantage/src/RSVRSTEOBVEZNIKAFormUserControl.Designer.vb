Partial Class RSVRSTEOBVEZNIKAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDRSVRSTEOBVEZNIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRSVRSTEOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVRSVRSTEOBVEZNIKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVRSVRSTEOBVEZNIKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsRSVRSTEOBVEZNIKADataSet1 As ZalbeNex.RSVRSTEOBVEZNIKADataSet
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
        Me.dsRSVRSTEOBVEZNIKADataSet1 = New ZalbeNex.RSVRSTEOBVEZNIKADataSet
        Me.label1IDRSVRSTEOBVEZNIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRSVRSTEOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVRSVRSTEOBVEZNIKA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVRSVRSTEOBVEZNIKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDRSVRSTEOBVEZNIKA, textIDRSVRSTEOBVEZNIKA
        '
        Me.label1IDRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDRSVRSTEOBVEZNIKA.Name = "label1IDRSVRSTEOBVEZNIKA"
        Me.label1IDRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDRSVRSTEOBVEZNIKA.Text = "Šifra vrste obveznika:"
        Me.textIDRSVRSTEOBVEZNIKA.ContextMenu = Me.contextMenu1
        Me.textIDRSVRSTEOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSVRSTEOBVEZNIKADataSet1, "RSVRSTEOBVEZNIKA.IDRSVRSTEOBVEZNIKA"))
        Me.textIDRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(240, 4)
        Me.textIDRSVRSTEOBVEZNIKA.MaxLength = 2
        Me.textIDRSVRSTEOBVEZNIKA.Name = "textIDRSVRSTEOBVEZNIKA"
        Me.textIDRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(40, 21)
        Me.textIDRSVRSTEOBVEZNIKA.TabIndex = 0
        Me.textIDRSVRSTEOBVEZNIKA.Tag = "IDRSVRSTEOBVEZNIKA"
        '
        'label1NAZIVRSVRSTEOBVEZNIKA, textNAZIVRSVRSTEOBVEZNIKA
        '
        Me.label1NAZIVRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVRSVRSTEOBVEZNIKA.Name = "label1NAZIVRSVRSTEOBVEZNIKA"
        Me.label1NAZIVRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVRSVRSTEOBVEZNIKA.Text = "Naziv vrste obveznika:"
        Me.textNAZIVRSVRSTEOBVEZNIKA.ContextMenu = Me.contextMenu1
        Me.textNAZIVRSVRSTEOBVEZNIKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSVRSTEOBVEZNIKADataSet1, "RSVRSTEOBVEZNIKA.NAZIVRSVRSTEOBVEZNIKA"))
        Me.textNAZIVRSVRSTEOBVEZNIKA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVRSVRSTEOBVEZNIKA.MaxLength = 100
        Me.textNAZIVRSVRSTEOBVEZNIKA.Name = "textNAZIVRSVRSTEOBVEZNIKA"
        Me.textNAZIVRSVRSTEOBVEZNIKA.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVRSVRSTEOBVEZNIKA.TabIndex = 1
        Me.textNAZIVRSVRSTEOBVEZNIKA.Tag = "NAZIVRSVRSTEOBVEZNIKA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDRSVRSTEOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDRSVRSTEOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVRSVRSTEOBVEZNIKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVRSVRSTEOBVEZNIKA)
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
        Me.errorProvider1.DataMember = "RSVRSTEOBVEZNIKA"
        Me.errorProvider1.DataSource = Me.dsRSVRSTEOBVEZNIKADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'RSVRSTEOBVEZNIKAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "RSVRSTEOBVEZNIKAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
