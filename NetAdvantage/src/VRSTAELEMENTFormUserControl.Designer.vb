Partial Class VRSTAELEMENTFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDVRSTAELEMENTA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDVRSTAELEMENTA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVVRSTAELEMENT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVVRSTAELEMENT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsVRSTAELEMENTDataSet1 As ZalbeNex.VRSTAELEMENTDataSet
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
        Me.dsVRSTAELEMENTDataSet1 = New ZalbeNex.VRSTAELEMENTDataSet
        Me.label1IDVRSTAELEMENTA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDVRSTAELEMENTA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVVRSTAELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVVRSTAELEMENT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDVRSTAELEMENTA, textIDVRSTAELEMENTA
        '
        Me.label1IDVRSTAELEMENTA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDVRSTAELEMENTA.Name = "label1IDVRSTAELEMENTA"
        Me.label1IDVRSTAELEMENTA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDVRSTAELEMENTA.Text = "Šifra vrste elementa:"
        Me.textIDVRSTAELEMENTA.ContextMenu = Me.contextMenu1
        Me.textIDVRSTAELEMENTA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVRSTAELEMENTDataSet1, "VRSTAELEMENT.IDVRSTAELEMENTA"))
        Me.textIDVRSTAELEMENTA.Location = New System.Drawing.Point(240, 4)
        Me.textIDVRSTAELEMENTA.MaskInput = "{LOC}-nnnnn"
        Me.textIDVRSTAELEMENTA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDVRSTAELEMENTA.Name = "textIDVRSTAELEMENTA"
        Me.textIDVRSTAELEMENTA.Size = New System.Drawing.Size(100, 21)
        Me.textIDVRSTAELEMENTA.TabIndex = 0
        Me.textIDVRSTAELEMENTA.Tag = "IDVRSTAELEMENTA"
        '
        'label1NAZIVVRSTAELEMENT, textNAZIVVRSTAELEMENT
        '
        Me.label1NAZIVVRSTAELEMENT.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVVRSTAELEMENT.Name = "label1NAZIVVRSTAELEMENT"
        Me.label1NAZIVVRSTAELEMENT.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVVRSTAELEMENT.Text = "Naziv vrste elementa:"
        Me.textNAZIVVRSTAELEMENT.ContextMenu = Me.contextMenu1
        Me.textNAZIVVRSTAELEMENT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsVRSTAELEMENTDataSet1, "VRSTAELEMENT.NAZIVVRSTAELEMENT"))
        Me.textNAZIVVRSTAELEMENT.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVVRSTAELEMENT.MaxLength = 50
        Me.textNAZIVVRSTAELEMENT.Name = "textNAZIVVRSTAELEMENT"
        Me.textNAZIVVRSTAELEMENT.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVVRSTAELEMENT.TabIndex = 1
        Me.textNAZIVVRSTAELEMENT.Tag = "NAZIVVRSTAELEMENT"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDVRSTAELEMENTA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDVRSTAELEMENTA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVVRSTAELEMENT)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVRSTAELEMENT)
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
        Me.errorProvider1.DataMember = "VRSTAELEMENT"
        Me.errorProvider1.DataSource = Me.dsVRSTAELEMENTDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'VRSTAELEMENTFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "VRSTAELEMENTFormUserControl"
        Me.Size = New System.Drawing.Size(700, 64)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
