Partial Public Class frmDisketaPOBA
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGeneriraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents utxtInterniBrojPoslovnice As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents udteDatumUplate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDisketaPOBA))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnGeneriraj = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.utxtInterniBrojPoslovnice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.udteDatumUplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.utxtInterniBrojPoslovnice, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel2.Location = New System.Drawing.Point(8, 88)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 24)
        Me.Panel2.TabIndex = 1
        '
        'btnGeneriraj
        '
        Appearance5.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnGeneriraj.Appearance = Appearance5
        Me.btnGeneriraj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnGeneriraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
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
        Appearance8.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance8
        Me.btnZatvori.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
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
        Me.GroupBox1.Controls.Add(Me.utxtInterniBrojPoslovnice)
        Me.GroupBox1.Controls.Add(Me.UltraLabel3)
        Me.GroupBox1.Controls.Add(Me.udteDatumUplate)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'utxtInterniBrojPoslovnice
        '
        Me.utxtInterniBrojPoslovnice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.utxtInterniBrojPoslovnice.Location = New System.Drawing.Point(164, 40)
        Me.utxtInterniBrojPoslovnice.MaxLength = 8
        Me.utxtInterniBrojPoslovnice.Name = "utxtInterniBrojPoslovnice"
        Me.utxtInterniBrojPoslovnice.Size = New System.Drawing.Size(52, 21)
        Me.utxtInterniBrojPoslovnice.TabIndex = 5
        '
        'UltraLabel3
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 40)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Interni broj poslovnice banke:"
        '
        'udteDatumUplate
        '
        Me.udteDatumUplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.udteDatumUplate.Location = New System.Drawing.Point(164, 16)
        Me.udteDatumUplate.Name = "udteDatumUplate"
        Me.udteDatumUplate.Size = New System.Drawing.Size(90, 21)
        Me.udteDatumUplate.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Datum uplate:"
        '
        'frmDisketaPOBA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 120)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDisketaPOBA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disketa za banku - Podravska banka"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.utxtInterniBrojPoslovnice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
