Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports LabelWithDivider
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmDisketaOTP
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
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGeneriraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents udteDatumUplate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents utxtSifraPoduzeca As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnPopratniList As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DsTotaliUstanove1 As dsTotaliUstanove

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDisketaOTP))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnPopratniList = New Infragistics.Win.Misc.UltraButton()
        Me.btnGeneriraj = New Infragistics.Win.Misc.UltraButton()
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.utxtSifraPoduzeca = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.udteDatumUplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.DsTotaliUstanove1 = New dsTotaliUstanove()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.utxtSifraPoduzeca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.btnPopratniList)
        Me.Panel2.Controls.Add(Me.btnGeneriraj)
        Me.Panel2.Controls.Add(Me.btnZatvori)
        Me.Panel2.Location = New System.Drawing.Point(8, 88)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(392, 24)
        Me.Panel2.TabIndex = 1
        '
        'btnPopratniList
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPopratniList.Appearance = Appearance1
        Me.btnPopratniList.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnPopratniList.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnPopratniList.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPopratniList.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnPopratniList.Location = New System.Drawing.Point(118, 0)
        Me.btnPopratniList.Name = "btnPopratniList"
        Me.btnPopratniList.ShowFocusRect = False
        Me.btnPopratniList.ShowOutline = False
        Me.btnPopratniList.Size = New System.Drawing.Size(150, 24)
        Me.btnPopratniList.TabIndex = 1
        Me.btnPopratniList.Text = "F5 - &Popratni list"
        '
        'btnGeneriraj
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnGeneriraj.Appearance = Appearance2
        Me.btnGeneriraj.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnGeneriraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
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
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance3
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnZatvori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(276, 0)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(116, 24)
        Me.btnZatvori.TabIndex = 2
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.utxtSifraPoduzeca)
        Me.GroupBox1.Controls.Add(Me.UltraLabel3)
        Me.GroupBox1.Controls.Add(Me.udteDatumUplate)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'utxtSifraPoduzeca
        '
        Me.utxtSifraPoduzeca.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Flat
        Me.utxtSifraPoduzeca.Location = New System.Drawing.Point(164, 40)
        Me.utxtSifraPoduzeca.MaxLength = 20
        Me.utxtSifraPoduzeca.Name = "utxtSifraPoduzeca"
        Me.utxtSifraPoduzeca.Size = New System.Drawing.Size(144, 21)
        Me.utxtSifraPoduzeca.TabIndex = 5
        '
        'UltraLabel3
        '
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance25
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 40)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Identifikator korisnika:"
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
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Datum uplate:"
        '
        'DsTotaliUstanove1
        '
        Me.DsTotaliUstanove1.DataSetName = "dsTotaliUstanove"
        Me.DsTotaliUstanove1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'frmDisketaOTP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 120)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDisketaOTP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disketa za banku - OTP banka"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.utxtSifraPoduzeca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
