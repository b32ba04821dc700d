Partial Class GRUPEOLAKSICAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDGRUPEOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDGRUPEOLAKSICA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVGRUPEOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVGRUPEOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MAXIMALNIIZNOSGRUPE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMAXIMALNIIZNOSGRUPE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private dsGRUPEOLAKSICADataSet1 As ZalbeNex.GRUPEOLAKSICADataSet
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
        Me.dsGRUPEOLAKSICADataSet1 = New ZalbeNex.GRUPEOLAKSICADataSet
        Me.label1IDGRUPEOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDGRUPEOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVGRUPEOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVGRUPEOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MAXIMALNIIZNOSGRUPE = New Infragistics.Win.Misc.UltraLabel
        Me.textMAXIMALNIIZNOSGRUPE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDGRUPEOLAKSICA, textIDGRUPEOLAKSICA
        '
        Me.label1IDGRUPEOLAKSICA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDGRUPEOLAKSICA.Name = "label1IDGRUPEOLAKSICA"
        Me.label1IDGRUPEOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDGRUPEOLAKSICA.Text = "Šifra grupe olakšica:"
        Me.textIDGRUPEOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textIDGRUPEOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsGRUPEOLAKSICADataSet1, "GRUPEOLAKSICA.IDGRUPEOLAKSICA"))
        Me.textIDGRUPEOLAKSICA.Location = New System.Drawing.Point(240, 4)
        Me.textIDGRUPEOLAKSICA.MaskInput = "{LOC}-nnnnn"
        Me.textIDGRUPEOLAKSICA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDGRUPEOLAKSICA.Name = "textIDGRUPEOLAKSICA"
        Me.textIDGRUPEOLAKSICA.Size = New System.Drawing.Size(100, 21)
        Me.textIDGRUPEOLAKSICA.TabIndex = 0
        Me.textIDGRUPEOLAKSICA.Tag = "IDGRUPEOLAKSICA"
        '
        'label1NAZIVGRUPEOLAKSICA, textNAZIVGRUPEOLAKSICA
        '
        Me.label1NAZIVGRUPEOLAKSICA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVGRUPEOLAKSICA.Name = "label1NAZIVGRUPEOLAKSICA"
        Me.label1NAZIVGRUPEOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVGRUPEOLAKSICA.Text = "Naziv grupe olakšica:"
        Me.textNAZIVGRUPEOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textNAZIVGRUPEOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsGRUPEOLAKSICADataSet1, "GRUPEOLAKSICA.NAZIVGRUPEOLAKSICA"))
        Me.textNAZIVGRUPEOLAKSICA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVGRUPEOLAKSICA.MaxLength = 100
        Me.textNAZIVGRUPEOLAKSICA.Name = "textNAZIVGRUPEOLAKSICA"
        Me.textNAZIVGRUPEOLAKSICA.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVGRUPEOLAKSICA.TabIndex = 1
        Me.textNAZIVGRUPEOLAKSICA.Tag = "NAZIVGRUPEOLAKSICA"
        '
        'label1MAXIMALNIIZNOSGRUPE, textMAXIMALNIIZNOSGRUPE
        '
        Me.label1MAXIMALNIIZNOSGRUPE.Location = New System.Drawing.Point(3, 56)
        Me.label1MAXIMALNIIZNOSGRUPE.Name = "label1MAXIMALNIIZNOSGRUPE"
        Me.label1MAXIMALNIIZNOSGRUPE.Size = New System.Drawing.Size(230, 20)
        Me.label1MAXIMALNIIZNOSGRUPE.Text = "Maksimalni iznos grupe:"
        Me.textMAXIMALNIIZNOSGRUPE.ContextMenu = Me.contextMenu1
        Me.textMAXIMALNIIZNOSGRUPE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsGRUPEOLAKSICADataSet1, "GRUPEOLAKSICA.MAXIMALNIIZNOSGRUPE"))
        Me.textMAXIMALNIIZNOSGRUPE.Location = New System.Drawing.Point(240, 56)
        Me.textMAXIMALNIIZNOSGRUPE.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textMAXIMALNIIZNOSGRUPE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textMAXIMALNIIZNOSGRUPE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textMAXIMALNIIZNOSGRUPE.Nullable = True
        Me.textMAXIMALNIIZNOSGRUPE.Name = "textMAXIMALNIIZNOSGRUPE"
        Me.textMAXIMALNIIZNOSGRUPE.Size = New System.Drawing.Size(100, 21)
        Me.textMAXIMALNIIZNOSGRUPE.TabIndex = 2
        Me.textMAXIMALNIIZNOSGRUPE.Tag = "MAXIMALNIIZNOSGRUPE"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MAXIMALNIIZNOSGRUPE)
        Me.Form_Fill_Panel.Controls.Add(Me.textMAXIMALNIIZNOSGRUPE)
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
        Me.errorProvider1.DataMember = "GRUPEOLAKSICA"
        Me.errorProvider1.DataSource = Me.dsGRUPEOLAKSICADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'GRUPEOLAKSICAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "GRUPEOLAKSICAFormUserControl"
        Me.Size = New System.Drawing.Size(700, 90)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
