Partial Class OSOBNIODBITAKFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDOSOBNIODBITAK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDOSOBNIODBITAK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVOSOBNIODBITAK As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVOSOBNIODBITAK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1FAKTOROSOBNOGODBITKA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textFAKTOROSOBNOGODBITKA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private dsOSOBNIODBITAKDataSet1 As ZalbeNex.OSOBNIODBITAKDataSet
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
        Me.dsOSOBNIODBITAKDataSet1 = New ZalbeNex.OSOBNIODBITAKDataSet
        Me.label1IDOSOBNIODBITAK = New Infragistics.Win.Misc.UltraLabel
        Me.textIDOSOBNIODBITAK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVOSOBNIODBITAK = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVOSOBNIODBITAK = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1FAKTOROSOBNOGODBITKA = New Infragistics.Win.Misc.UltraLabel
        Me.textFAKTOROSOBNOGODBITKA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDOSOBNIODBITAK, textIDOSOBNIODBITAK
        '
        Me.label1IDOSOBNIODBITAK.Location = New System.Drawing.Point(3, 4)
        Me.label1IDOSOBNIODBITAK.Name = "label1IDOSOBNIODBITAK"
        Me.label1IDOSOBNIODBITAK.Size = New System.Drawing.Size(230, 20)
        Me.label1IDOSOBNIODBITAK.Text = "Šifra osobnog odbitka:"
        Me.textIDOSOBNIODBITAK.ContextMenu = Me.contextMenu1
        Me.textIDOSOBNIODBITAK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOSOBNIODBITAKDataSet1, "OSOBNIODBITAK.IDOSOBNIODBITAK"))
        Me.textIDOSOBNIODBITAK.Location = New System.Drawing.Point(240, 4)
        Me.textIDOSOBNIODBITAK.MaskInput = "{LOC}-nnnnn"
        Me.textIDOSOBNIODBITAK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDOSOBNIODBITAK.Name = "textIDOSOBNIODBITAK"
        Me.textIDOSOBNIODBITAK.Size = New System.Drawing.Size(100, 21)
        Me.textIDOSOBNIODBITAK.TabIndex = 0
        Me.textIDOSOBNIODBITAK.Tag = "IDOSOBNIODBITAK"
        '
        'label1NAZIVOSOBNIODBITAK, textNAZIVOSOBNIODBITAK
        '
        Me.label1NAZIVOSOBNIODBITAK.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVOSOBNIODBITAK.Name = "label1NAZIVOSOBNIODBITAK"
        Me.label1NAZIVOSOBNIODBITAK.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVOSOBNIODBITAK.Text = "Naziv osobnog odbitka:"
        Me.textNAZIVOSOBNIODBITAK.ContextMenu = Me.contextMenu1
        Me.textNAZIVOSOBNIODBITAK.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOSOBNIODBITAKDataSet1, "OSOBNIODBITAK.NAZIVOSOBNIODBITAK"))
        Me.textNAZIVOSOBNIODBITAK.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVOSOBNIODBITAK.MaxLength = 100
        Me.textNAZIVOSOBNIODBITAK.Name = "textNAZIVOSOBNIODBITAK"
        Me.textNAZIVOSOBNIODBITAK.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVOSOBNIODBITAK.TabIndex = 1
        Me.textNAZIVOSOBNIODBITAK.Tag = "NAZIVOSOBNIODBITAK"
        '
        'label1FAKTOROSOBNOGODBITKA, textFAKTOROSOBNOGODBITKA
        '
        Me.label1FAKTOROSOBNOGODBITKA.Location = New System.Drawing.Point(3, 56)
        Me.label1FAKTOROSOBNOGODBITKA.Name = "label1FAKTOROSOBNOGODBITKA"
        Me.label1FAKTOROSOBNOGODBITKA.Size = New System.Drawing.Size(230, 20)
        Me.label1FAKTOROSOBNOGODBITKA.Text = "Faktor osobnog odbitka:"
        Me.textFAKTOROSOBNOGODBITKA.ContextMenu = Me.contextMenu1
        Me.textFAKTOROSOBNOGODBITKA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOSOBNIODBITAKDataSet1, "OSOBNIODBITAK.FAKTOROSOBNOGODBITKA"))
        Me.textFAKTOROSOBNOGODBITKA.Location = New System.Drawing.Point(240, 56)
        Me.textFAKTOROSOBNOGODBITKA.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textFAKTOROSOBNOGODBITKA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textFAKTOROSOBNOGODBITKA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textFAKTOROSOBNOGODBITKA.Nullable = True
        Me.textFAKTOROSOBNOGODBITKA.Name = "textFAKTOROSOBNOGODBITKA"
        Me.textFAKTOROSOBNOGODBITKA.Size = New System.Drawing.Size(100, 21)
        Me.textFAKTOROSOBNOGODBITKA.TabIndex = 2
        Me.textFAKTOROSOBNOGODBITKA.Tag = "FAKTOROSOBNOGODBITKA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOSOBNIODBITAK)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOSOBNIODBITAK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVOSOBNIODBITAK)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOSOBNIODBITAK)
        Me.Form_Fill_Panel.Controls.Add(Me.label1FAKTOROSOBNOGODBITKA)
        Me.Form_Fill_Panel.Controls.Add(Me.textFAKTOROSOBNOGODBITKA)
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
        Me.errorProvider1.DataMember = "OSOBNIODBITAK"
        Me.errorProvider1.DataSource = Me.dsOSOBNIODBITAKDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'OSOBNIODBITAKFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "OSOBNIODBITAKFormUserControl"
        Me.Size = New System.Drawing.Size(700, 90)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
