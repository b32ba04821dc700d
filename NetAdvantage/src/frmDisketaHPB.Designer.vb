<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisketaHPB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGeneriraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents udteDatumUplate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDisketaHPB))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnGeneriraj = New Infragistics.Win.Misc.UltraButton()
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.udteDatumUplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.btnGeneriraj)
        Me.Panel2.Controls.Add(Me.btnZatvori)
        Me.Panel2.Location = New System.Drawing.Point(8, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 24)
        Me.Panel2.TabIndex = 1
        '
        'btnGeneriraj
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnGeneriraj.Appearance = Appearance1
        Me.btnGeneriraj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnGeneriraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnGeneriraj.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnGeneriraj.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnGeneriraj.Location = New System.Drawing.Point(0, 0)
        Me.btnGeneriraj.Name = "btnGeneriraj"
        Me.btnGeneriraj.ShowFocusRect = False
        Me.btnGeneriraj.ShowOutline = False
        Me.btnGeneriraj.Size = New System.Drawing.Size(116, 24)
        Me.btnGeneriraj.TabIndex = 0
        Me.btnGeneriraj.Text = "F9 - &Generiraj"
        '
        'btnZatvori
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance2
        Me.btnZatvori.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnZatvori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(244, 0)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(116, 24)
        Me.btnZatvori.TabIndex = 1
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.udteDatumUplate)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'udteDatumUplate
        '
        Me.udteDatumUplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.udteDatumUplate.Location = New System.Drawing.Point(164, 16)
        Me.udteDatumUplate.Name = "udteDatumUplate"
        Me.udteDatumUplate.Size = New System.Drawing.Size(90, 21)
        Me.udteDatumUplate.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Datum uplate:"
        '
        'frmDisketaHPB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 96)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDisketaHPB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disketa za banku - Hrvatska poštanska banka"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
