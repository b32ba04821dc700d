Partial Class frmIspisPlatnihListiPoOrgJed
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnIspis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Prethodneisplate1 As PRETHODNEISPLATE
    Friend WithEvents chkSve As System.Windows.Forms.CheckBox
    Friend WithEvents lstOrgJed As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBoxSortById As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSortByName As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents datumIsplateDate As System.Windows.Forms.DateTimePicker
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIspisPlatnihListiPoOrgJed))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnIspis = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.Prethodneisplate1 = New PRETHODNEISPLATE
        Me.lstOrgJed = New System.Windows.Forms.CheckedListBox
        Me.chkSve = New System.Windows.Forms.CheckBox
        Me.CheckBoxSortById = New System.Windows.Forms.CheckBox
        Me.CheckBoxSortByName = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.datumIsplateDate = New System.Windows.Forms.DateTimePicker
        CType(Me.Prethodneisplate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnIspis
        '
        Me.btnIspis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnIspis.Appearance = Appearance1
        Me.btnIspis.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnIspis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnIspis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIspis.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnIspis.Location = New System.Drawing.Point(8, 176)
        Me.btnIspis.Name = "btnIspis"
        Me.btnIspis.ShowFocusRect = False
        Me.btnIspis.ShowOutline = False
        Me.btnIspis.Size = New System.Drawing.Size(100, 24)
        Me.btnIspis.TabIndex = 3
        Me.btnIspis.Text = "F4 - &Ispis"
        '
        'btnZatvori
        '
        Me.btnZatvori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance2
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnZatvori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(204, 176)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(100, 24)
        Me.btnZatvori.TabIndex = 4
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'Prethodneisplate1
        '
        Me.Prethodneisplate1.DataSetName = "PRETHODNEISPLATE"
        Me.Prethodneisplate1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'lstOrgJed
        '
        Me.lstOrgJed.CheckOnClick = True
        Me.lstOrgJed.Enabled = False
        Me.lstOrgJed.Location = New System.Drawing.Point(8, 56)
        Me.lstOrgJed.Name = "lstOrgJed"
        Me.lstOrgJed.Size = New System.Drawing.Size(292, 64)
        Me.lstOrgJed.TabIndex = 5
        '
        'chkSve
        '
        Me.chkSve.Checked = True
        Me.chkSve.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSve.Enabled = True
        Me.chkSve.Location = New System.Drawing.Point(10, 8)
        Me.chkSve.Name = "chkSve"
        Me.chkSve.Size = New System.Drawing.Size(290, 24)
        Me.chkSve.TabIndex = 6
        Me.chkSve.Text = "Sve organizacijske jedinice"
        '
        'CheckBoxSortById
        '
        Me.CheckBoxSortById.Checked = True
        Me.CheckBoxSortById.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSortById.Location = New System.Drawing.Point(8, 132)
        Me.CheckBoxSortById.Name = "CheckBoxSortById"
        Me.CheckBoxSortById.Size = New System.Drawing.Size(104, 16)
        Me.CheckBoxSortById.TabIndex = 7
        Me.CheckBoxSortById.Text = "Poredaj po broju"
        '
        'CheckBoxSortByName
        '
        Me.CheckBoxSortByName.Location = New System.Drawing.Point(116, 132)
        Me.CheckBoxSortByName.Name = "CheckBoxSortByName"
        Me.CheckBoxSortByName.Size = New System.Drawing.Size(112, 16)
        Me.CheckBoxSortByName.TabIndex = 8
        Me.CheckBoxSortByName.Text = "Poredaj po imenu"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Datum isplate"
        '
        'datumIsplateDate
        '
        Me.datumIsplateDate.Location = New System.Drawing.Point(92, 32)
        Me.datumIsplateDate.Name = "datumIsplateDate"
        Me.datumIsplateDate.Size = New System.Drawing.Size(208, 20)
        Me.datumIsplateDate.TabIndex = 10
        '
        'frmIspisPlatnihListiPoOrgJed
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(310, 208)
        Me.Controls.Add(Me.datumIsplateDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxSortByName)
        Me.Controls.Add(Me.CheckBoxSortById)
        Me.Controls.Add(Me.chkSve)
        Me.Controls.Add(Me.lstOrgJed)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.btnIspis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIspisPlatnihListiPoOrgJed"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ispis po Org. Jedinicama"
        CType(Me.Prethodneisplate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
