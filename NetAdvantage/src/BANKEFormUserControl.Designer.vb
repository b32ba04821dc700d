Partial Class BANKEFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDBANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBANKE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVBANKE1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVBANKE1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVBANKE2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVBANKE2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVBANKE3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVBANKE3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1VBDIBANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVBDIBANKE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ZRNBANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textZRNBANKE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MOBANKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMOBANKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POBANKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOBANKA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISPLACANJABANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISPLACANJABANKE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJABANKE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJABANKE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsBANKEDataSet1 As ZalbeNex.BANKEDataSet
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
        Me.dsBANKEDataSet1 = New ZalbeNex.BANKEDataSet
        Me.label1IDBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBANKE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVBANKE1 = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVBANKE1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVBANKE2 = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVBANKE2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVBANKE3 = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVBANKE3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1VBDIBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textVBDIBANKE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ZRNBANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textZRNBANKE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MOBANKA = New Infragistics.Win.Misc.UltraLabel
        Me.textMOBANKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POBANKA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOBANKA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISPLACANJABANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISPLACANJABANKE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJABANKE = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJABANKE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDBANKE, textIDBANKE
        '
        Me.label1IDBANKE.Location = New System.Drawing.Point(3, 4)
        Me.label1IDBANKE.Name = "label1IDBANKE"
        Me.label1IDBANKE.Size = New System.Drawing.Size(230, 20)
        Me.label1IDBANKE.Text = "Šifra banke:"
        Me.textIDBANKE.ContextMenu = Me.contextMenu1
        Me.textIDBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.IDBANKE"))
        Me.textIDBANKE.Location = New System.Drawing.Point(240, 4)
        Me.textIDBANKE.MaskInput = "{LOC}-nnnnn"
        Me.textIDBANKE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDBANKE.Name = "textIDBANKE"
        Me.textIDBANKE.Size = New System.Drawing.Size(100, 21)
        Me.textIDBANKE.TabIndex = 0
        Me.textIDBANKE.Tag = "IDBANKE"
        '
        'label1NAZIVBANKE1, textNAZIVBANKE1
        '
        Me.label1NAZIVBANKE1.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVBANKE1.Name = "label1NAZIVBANKE1"
        Me.label1NAZIVBANKE1.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVBANKE1.Text = "Naziv banke:"
        Me.textNAZIVBANKE1.ContextMenu = Me.contextMenu1
        Me.textNAZIVBANKE1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.NAZIVBANKE1"))
        Me.textNAZIVBANKE1.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVBANKE1.MaxLength = 20
        Me.textNAZIVBANKE1.Name = "textNAZIVBANKE1"
        Me.textNAZIVBANKE1.Size = New System.Drawing.Size(172, 21)
        Me.textNAZIVBANKE1.TabIndex = 1
        Me.textNAZIVBANKE1.Tag = "NAZIVBANKE1"
        '
        'label1NAZIVBANKE2, textNAZIVBANKE2
        '
        Me.label1NAZIVBANKE2.Location = New System.Drawing.Point(3, 56)
        Me.label1NAZIVBANKE2.Name = "label1NAZIVBANKE2"
        Me.label1NAZIVBANKE2.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVBANKE2.Text = "Naziv banke (2):"
        Me.textNAZIVBANKE2.ContextMenu = Me.contextMenu1
        Me.textNAZIVBANKE2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.NAZIVBANKE2"))
        Me.textNAZIVBANKE2.Location = New System.Drawing.Point(240, 56)
        Me.textNAZIVBANKE2.MaxLength = 20
        Me.textNAZIVBANKE2.Name = "textNAZIVBANKE2"
        Me.textNAZIVBANKE2.Size = New System.Drawing.Size(172, 21)
        Me.textNAZIVBANKE2.TabIndex = 2
        Me.textNAZIVBANKE2.Tag = "NAZIVBANKE2"
        '
        'label1NAZIVBANKE3, textNAZIVBANKE3
        '
        Me.label1NAZIVBANKE3.Location = New System.Drawing.Point(3, 82)
        Me.label1NAZIVBANKE3.Name = "label1NAZIVBANKE3"
        Me.label1NAZIVBANKE3.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVBANKE3.Text = "Naziv banke (3):"
        Me.textNAZIVBANKE3.ContextMenu = Me.contextMenu1
        Me.textNAZIVBANKE3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.NAZIVBANKE3"))
        Me.textNAZIVBANKE3.Location = New System.Drawing.Point(240, 82)
        Me.textNAZIVBANKE3.MaxLength = 20
        Me.textNAZIVBANKE3.Name = "textNAZIVBANKE3"
        Me.textNAZIVBANKE3.Size = New System.Drawing.Size(172, 21)
        Me.textNAZIVBANKE3.TabIndex = 3
        Me.textNAZIVBANKE3.Tag = "NAZIVBANKE3"
        '
        'label1VBDIBANKE, textVBDIBANKE
        '
        Me.label1VBDIBANKE.Location = New System.Drawing.Point(3, 108)
        Me.label1VBDIBANKE.Name = "label1VBDIBANKE"
        Me.label1VBDIBANKE.Size = New System.Drawing.Size(230, 20)
        Me.label1VBDIBANKE.Text = "VBDI:"
        Me.textVBDIBANKE.ContextMenu = Me.contextMenu1
        Me.textVBDIBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.VBDIBANKE"))
        Me.textVBDIBANKE.Location = New System.Drawing.Point(240, 108)
        Me.textVBDIBANKE.MaxLength = 7
        Me.textVBDIBANKE.Name = "textVBDIBANKE"
        Me.textVBDIBANKE.Size = New System.Drawing.Size(68, 21)
        Me.textVBDIBANKE.TabIndex = 4
        Me.textVBDIBANKE.Tag = "VBDIBANKE"
        '
        'label1ZRNBANKE, textZRNBANKE
        '
        Me.label1ZRNBANKE.Location = New System.Drawing.Point(3, 134)
        Me.label1ZRNBANKE.Name = "label1ZRNBANKE"
        Me.label1ZRNBANKE.Size = New System.Drawing.Size(230, 20)
        Me.label1ZRNBANKE.Text = "Žiro račun:"
        Me.textZRNBANKE.ContextMenu = Me.contextMenu1
        Me.textZRNBANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.ZRNBANKE"))
        Me.textZRNBANKE.Location = New System.Drawing.Point(240, 134)
        Me.textZRNBANKE.MaxLength = 10
        Me.textZRNBANKE.Name = "textZRNBANKE"
        Me.textZRNBANKE.Size = New System.Drawing.Size(92, 21)
        Me.textZRNBANKE.TabIndex = 5
        Me.textZRNBANKE.Tag = "ZRNBANKE"
        '
        'label1MOBANKA, textMOBANKA
        '
        Me.label1MOBANKA.Location = New System.Drawing.Point(3, 160)
        Me.label1MOBANKA.Name = "label1MOBANKA"
        Me.label1MOBANKA.Size = New System.Drawing.Size(230, 20)
        Me.label1MOBANKA.Text = "Model odobrenja:"
        Me.textMOBANKA.ContextMenu = Me.contextMenu1
        Me.textMOBANKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.MOBANKA"))
        Me.textMOBANKA.Location = New System.Drawing.Point(240, 160)
        Me.textMOBANKA.MaxLength = 2
        Me.textMOBANKA.Name = "textMOBANKA"
        Me.textMOBANKA.Size = New System.Drawing.Size(40, 21)
        Me.textMOBANKA.TabIndex = 6
        Me.textMOBANKA.Tag = "MOBANKA"
        '
        'label1POBANKA, textPOBANKA
        '
        Me.label1POBANKA.Location = New System.Drawing.Point(3, 186)
        Me.label1POBANKA.Name = "label1POBANKA"
        Me.label1POBANKA.Size = New System.Drawing.Size(230, 20)
        Me.label1POBANKA.Text = "Poziv na broj odobrenja:"
        Me.textPOBANKA.ContextMenu = Me.contextMenu1
        Me.textPOBANKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.POBANKA"))
        Me.textPOBANKA.Location = New System.Drawing.Point(240, 186)
        Me.textPOBANKA.MaxLength = 22
        Me.textPOBANKA.Name = "textPOBANKA"
        Me.textPOBANKA.Size = New System.Drawing.Size(188, 21)
        Me.textPOBANKA.TabIndex = 7
        Me.textPOBANKA.Tag = "POBANKA"
        '
        'label1SIFRAOPISPLACANJABANKE, textSIFRAOPISPLACANJABANKE
        '
        Me.label1SIFRAOPISPLACANJABANKE.Location = New System.Drawing.Point(3, 212)
        Me.label1SIFRAOPISPLACANJABANKE.Name = "label1SIFRAOPISPLACANJABANKE"
        Me.label1SIFRAOPISPLACANJABANKE.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISPLACANJABANKE.Text = "Šifra opisa plaćanja:"
        Me.textSIFRAOPISPLACANJABANKE.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISPLACANJABANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.SIFRAOPISPLACANJABANKE"))
        Me.textSIFRAOPISPLACANJABANKE.Location = New System.Drawing.Point(240, 212)
        Me.textSIFRAOPISPLACANJABANKE.MaxLength = 2
        Me.textSIFRAOPISPLACANJABANKE.Name = "textSIFRAOPISPLACANJABANKE"
        Me.textSIFRAOPISPLACANJABANKE.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISPLACANJABANKE.TabIndex = 8
        Me.textSIFRAOPISPLACANJABANKE.Tag = "SIFRAOPISPLACANJABANKE"
        '
        'label1OPISPLACANJABANKE, textOPISPLACANJABANKE
        '
        Me.label1OPISPLACANJABANKE.Location = New System.Drawing.Point(3, 238)
        Me.label1OPISPLACANJABANKE.Name = "label1OPISPLACANJABANKE"
        Me.label1OPISPLACANJABANKE.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJABANKE.Text = "Opis plaćanja:"
        Me.textOPISPLACANJABANKE.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJABANKE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBANKEDataSet1, "BANKE.OPISPLACANJABANKE"))
        Me.textOPISPLACANJABANKE.Location = New System.Drawing.Point(240, 238)
        Me.textOPISPLACANJABANKE.MaxLength = 36
        Me.textOPISPLACANJABANKE.Name = "textOPISPLACANJABANKE"
        Me.textOPISPLACANJABANKE.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJABANKE.TabIndex = 9
        Me.textOPISPLACANJABANKE.Tag = "OPISPLACANJABANKE"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDBANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDBANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBANKE1)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVBANKE1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBANKE2)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVBANKE2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBANKE3)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVBANKE3)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VBDIBANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.textVBDIBANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZRNBANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.textZRNBANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MOBANKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMOBANKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POBANKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOBANKA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISPLACANJABANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISPLACANJABANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJABANKE)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJABANKE)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(700, 272)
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
        Me.errorProvider1.DataMember = "BANKE"
        Me.errorProvider1.DataSource = Me.dsBANKEDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'BANKEFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "BANKEFormUserControl"
        Me.Size = New System.Drawing.Size(700, 272)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
