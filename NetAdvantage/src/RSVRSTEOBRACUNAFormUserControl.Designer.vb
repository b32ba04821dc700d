Partial Class RSVRSTEOBRACUNAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDRSVRSTEOBRACUNA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDRSVRSTEOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVRSVRSTEOBRACUNA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVRSVRSTEOBRACUNA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsRSVRSTEOBRACUNADataSet1 As ZalbeNex.RSVRSTEOBRACUNADataSet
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
        Me.dsRSVRSTEOBRACUNADataSet1 = New ZalbeNex.RSVRSTEOBRACUNADataSet
        Me.label1IDRSVRSTEOBRACUNA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDRSVRSTEOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVRSVRSTEOBRACUNA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVRSVRSTEOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDRSVRSTEOBRACUNA, textIDRSVRSTEOBRACUNA
        '
        Me.label1IDRSVRSTEOBRACUNA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDRSVRSTEOBRACUNA.Name = "label1IDRSVRSTEOBRACUNA"
        Me.label1IDRSVRSTEOBRACUNA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDRSVRSTEOBRACUNA.Text = "Šifra vrste obračuna:"
        Me.textIDRSVRSTEOBRACUNA.ContextMenu = Me.contextMenu1
        Me.textIDRSVRSTEOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSVRSTEOBRACUNADataSet1, "RSVRSTEOBRACUNA.IDRSVRSTEOBRACUNA"))
        Me.textIDRSVRSTEOBRACUNA.Location = New System.Drawing.Point(240, 4)
        Me.textIDRSVRSTEOBRACUNA.MaxLength = 2
        Me.textIDRSVRSTEOBRACUNA.Name = "textIDRSVRSTEOBRACUNA"
        Me.textIDRSVRSTEOBRACUNA.Size = New System.Drawing.Size(40, 21)
        Me.textIDRSVRSTEOBRACUNA.TabIndex = 0
        Me.textIDRSVRSTEOBRACUNA.Tag = "IDRSVRSTEOBRACUNA"
        '
        'label1NAZIVRSVRSTEOBRACUNA, textNAZIVRSVRSTEOBRACUNA
        '
        Me.label1NAZIVRSVRSTEOBRACUNA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVRSVRSTEOBRACUNA.Name = "label1NAZIVRSVRSTEOBRACUNA"
        Me.label1NAZIVRSVRSTEOBRACUNA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVRSVRSTEOBRACUNA.Text = "Naziv vrste obračuna:"
        Me.textNAZIVRSVRSTEOBRACUNA.ContextMenu = Me.contextMenu1
        Me.textNAZIVRSVRSTEOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsRSVRSTEOBRACUNADataSet1, "RSVRSTEOBRACUNA.NAZIVRSVRSTEOBRACUNA"))
        Me.textNAZIVRSVRSTEOBRACUNA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVRSVRSTEOBRACUNA.MaxLength = 100
        Me.textNAZIVRSVRSTEOBRACUNA.Name = "textNAZIVRSVRSTEOBRACUNA"
        Me.textNAZIVRSVRSTEOBRACUNA.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVRSVRSTEOBRACUNA.TabIndex = 1
        Me.textNAZIVRSVRSTEOBRACUNA.Tag = "NAZIVRSVRSTEOBRACUNA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDRSVRSTEOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDRSVRSTEOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVRSVRSTEOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVRSVRSTEOBRACUNA)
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
        Me.errorProvider1.DataMember = "RSVRSTEOBRACUNA"
        Me.errorProvider1.DataSource = Me.dsRSVRSTEOBRACUNADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'RSVRSTEOBRACUNAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "RSVRSTEOBRACUNAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
