Partial Class BENEFICIRANIFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDBENEFICIRANI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDBENEFICIRANI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NAZIVBENEFICIRANI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVBENEFICIRANI As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1BROJPRIZNATIHMJESECI As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textBROJPRIZNATIHMJESECI As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private dsBENEFICIRANIDataSet1 As ZalbeNex.BENEFICIRANIDataSet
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
        Me.dsBENEFICIRANIDataSet1 = New ZalbeNex.BENEFICIRANIDataSet
        Me.label1IDBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.textIDBENEFICIRANI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NAZIVBENEFICIRANI = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVBENEFICIRANI = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1BROJPRIZNATIHMJESECI = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJPRIZNATIHMJESECI = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDBENEFICIRANI, textIDBENEFICIRANI
        '
        Me.label1IDBENEFICIRANI.Location = New System.Drawing.Point(3, 4)
        Me.label1IDBENEFICIRANI.Name = "label1IDBENEFICIRANI"
        Me.label1IDBENEFICIRANI.Size = New System.Drawing.Size(230, 20)
        Me.label1IDBENEFICIRANI.Text = "Šifra beneficiranog staža:"
        Me.textIDBENEFICIRANI.ContextMenu = Me.contextMenu1
        Me.textIDBENEFICIRANI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBENEFICIRANIDataSet1, "BENEFICIRANI.IDBENEFICIRANI"))
        Me.textIDBENEFICIRANI.Location = New System.Drawing.Point(240, 4)
        Me.textIDBENEFICIRANI.MaxLength = 1
        Me.textIDBENEFICIRANI.Name = "textIDBENEFICIRANI"
        Me.textIDBENEFICIRANI.Size = New System.Drawing.Size(40, 21)
        Me.textIDBENEFICIRANI.TabIndex = 0
        Me.textIDBENEFICIRANI.Tag = "IDBENEFICIRANI"
        '
        'label1NAZIVBENEFICIRANI, textNAZIVBENEFICIRANI
        '
        Me.label1NAZIVBENEFICIRANI.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVBENEFICIRANI.Name = "label1NAZIVBENEFICIRANI"
        Me.label1NAZIVBENEFICIRANI.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVBENEFICIRANI.Text = "Naziv beneficiranog staža:"
        Me.textNAZIVBENEFICIRANI.ContextMenu = Me.contextMenu1
        Me.textNAZIVBENEFICIRANI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBENEFICIRANIDataSet1, "BENEFICIRANI.NAZIVBENEFICIRANI"))
        Me.textNAZIVBENEFICIRANI.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVBENEFICIRANI.MaxLength = 50
        Me.textNAZIVBENEFICIRANI.Name = "textNAZIVBENEFICIRANI"
        Me.textNAZIVBENEFICIRANI.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVBENEFICIRANI.TabIndex = 1
        Me.textNAZIVBENEFICIRANI.Tag = "NAZIVBENEFICIRANI"
        '
        'label1BROJPRIZNATIHMJESECI, textBROJPRIZNATIHMJESECI
        '
        Me.label1BROJPRIZNATIHMJESECI.Location = New System.Drawing.Point(3, 56)
        Me.label1BROJPRIZNATIHMJESECI.Name = "label1BROJPRIZNATIHMJESECI"
        Me.label1BROJPRIZNATIHMJESECI.Size = New System.Drawing.Size(230, 20)
        Me.label1BROJPRIZNATIHMJESECI.Text = "Broj priznatih mjeseci:"
        Me.textBROJPRIZNATIHMJESECI.ContextMenu = Me.contextMenu1
        Me.textBROJPRIZNATIHMJESECI.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsBENEFICIRANIDataSet1, "BENEFICIRANI.BROJPRIZNATIHMJESECI"))
        Me.textBROJPRIZNATIHMJESECI.Location = New System.Drawing.Point(240, 56)
        Me.textBROJPRIZNATIHMJESECI.MaskInput = "{LOC}-nnnnn"
        Me.textBROJPRIZNATIHMJESECI.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textBROJPRIZNATIHMJESECI.Nullable = True
        Me.textBROJPRIZNATIHMJESECI.Name = "textBROJPRIZNATIHMJESECI"
        Me.textBROJPRIZNATIHMJESECI.Size = New System.Drawing.Size(100, 21)
        Me.textBROJPRIZNATIHMJESECI.TabIndex = 2
        Me.textBROJPRIZNATIHMJESECI.Tag = "BROJPRIZNATIHMJESECI"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDBENEFICIRANI)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDBENEFICIRANI)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVBENEFICIRANI)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVBENEFICIRANI)
        Me.Form_Fill_Panel.Controls.Add(Me.label1BROJPRIZNATIHMJESECI)
        Me.Form_Fill_Panel.Controls.Add(Me.textBROJPRIZNATIHMJESECI)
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
        Me.errorProvider1.DataMember = "BENEFICIRANI"
        Me.errorProvider1.DataSource = Me.dsBENEFICIRANIDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'BENEFICIRANIFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "BENEFICIRANIFormUserControl"
        Me.Size = New System.Drawing.Size(700, 90)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
