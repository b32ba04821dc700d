Partial Public Class frmDisketaPBZ
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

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
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGeneriraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents udteDatumUplate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Protected WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents utxtModelZaPNBZaduzenja As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents utxtPozivNaBrojZaduzenja As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents utxtOznakaPodruznice As Infragistics.Win.UltraWinEditors.UltraTextEditor
#End Region
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDisketaPBZ))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnGeneriraj = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.utxtOznakaPodruznice = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.utxtPozivNaBrojZaduzenja = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.utxtModelZaPNBZaduzenja = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.udteDatumUplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.utxtOznakaPodruznice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtPozivNaBrojZaduzenja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtModelZaPNBZaduzenja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.btnGeneriraj)
        Me.Panel2.Controls.Add(Me.btnZatvori)
        Me.Panel2.Location = New System.Drawing.Point(8, 256)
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
        Me.btnGeneriraj.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnGeneriraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        Me.GroupBox1.Controls.Add(Me.utxtOznakaPodruznice)
        Me.GroupBox1.Controls.Add(Me.UltraLabel4)
        Me.GroupBox1.Controls.Add(Me.utxtPozivNaBrojZaduzenja)
        Me.GroupBox1.Controls.Add(Me.UltraLabel2)
        Me.GroupBox1.Controls.Add(Me.utxtModelZaPNBZaduzenja)
        Me.GroupBox1.Controls.Add(Me.UltraLabel3)
        Me.GroupBox1.Controls.Add(Me.udteDatumUplate)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 144)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'utxtOznakaPodruznice
        '
        Me.utxtOznakaPodruznice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.utxtOznakaPodruznice.Location = New System.Drawing.Point(164, 88)
        Me.utxtOznakaPodruznice.MaxLength = 8
        Me.utxtOznakaPodruznice.Name = "utxtOznakaPodruznice"
        Me.utxtOznakaPodruznice.Size = New System.Drawing.Size(156, 21)
        Me.utxtOznakaPodruznice.TabIndex = 9
        '
        'UltraLabel4
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 88)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Matični broj:"
        '
        'utxtPozivNaBrojZaduzenja
        '
        Me.utxtPozivNaBrojZaduzenja.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.utxtPozivNaBrojZaduzenja.Location = New System.Drawing.Point(164, 64)
        Me.utxtPozivNaBrojZaduzenja.MaxLength = 22
        Me.utxtPozivNaBrojZaduzenja.Name = "utxtPozivNaBrojZaduzenja"
        Me.utxtPozivNaBrojZaduzenja.Size = New System.Drawing.Size(184, 21)
        Me.utxtPozivNaBrojZaduzenja.TabIndex = 7
        '
        'UltraLabel2
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 64)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Poziv na broj zaduženja:"
        '
        'utxtModelZaPNBZaduzenja
        '
        Me.utxtModelZaPNBZaduzenja.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.utxtModelZaPNBZaduzenja.Location = New System.Drawing.Point(164, 40)
        Me.utxtModelZaPNBZaduzenja.MaxLength = 2
        Me.utxtModelZaPNBZaduzenja.Name = "utxtModelZaPNBZaduzenja"
        Me.utxtModelZaPNBZaduzenja.Size = New System.Drawing.Size(28, 21)
        Me.utxtModelZaPNBZaduzenja.TabIndex = 5
        '
        'UltraLabel3
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 40)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Model za PNB zaduženja:"
        '
        'udteDatumUplate
        '
        Me.udteDatumUplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.udteDatumUplate.Location = New System.Drawing.Point(164, 16)
        Me.udteDatumUplate.Name = "udteDatumUplate"
        Me.udteDatumUplate.Size = New System.Drawing.Size(90, 21)
        Me.udteDatumUplate.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Datum uplate:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UltraLabel10)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 88)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Napomena"
        '
        'UltraLabel10
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance8
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(336, 68)
        Me.UltraLabel10.TabIndex = 0
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Disketa mora imati naljepnicu na kojoj mora pisati:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Naziv pravne osobe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Naziv organizacijskog dijela pravne " & _
            "osobe (poduzeća)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Oznaka: PLAĆA ZA MJESEC xx" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Eventualno broj diskete"
        '
        'frmDisketaPBZ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 288)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDisketaPBZ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disketa za banku - Privredna banka"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.utxtOznakaPodruznice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtPozivNaBrojZaduzenja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtModelZaPNBZaduzenja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub

End Class
