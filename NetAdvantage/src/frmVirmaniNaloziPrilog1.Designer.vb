<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVirmaniNaloziPrilog1
	Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
       MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnIspis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cn As System.Data.SqlClient.SqlConnection
	Friend WithEvents da As System.Data.SqlClient.SqlDataAdapter
	Friend WithEvents cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN As System.Data.SqlClient.SqlCommand
	Friend WithEvents DsZbirnaListaIznosaObracunaZAP11 As dsZbirnaListaIznosaObracunaZAP1
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents LabelWithDivider1 As System.Windows.Forms.LabelWithDivider
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
    Protected WithEvents unueSveukupnoBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents unueSveukupnoSvota As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unuePlacaSvota As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unuePlacaBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueJubilarneBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueTekuciBroj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueJubilarneSvota As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueTekuciSvota As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmVirmaniNaloziPrilog1))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.unueSveukupnoSvota = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.unueTekuciSvota = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.unueJubilarneSvota = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.unueSveukupnoBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueTekuciBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueJubilarneBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unuePlacaBroj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unuePlacaSvota = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelWithDivider1 = New System.Windows.Forms.LabelWithDivider
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnIspis = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.cn = New System.Data.SqlClient.SqlConnection
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN = New System.Data.SqlClient.SqlCommand
        Me.da = New System.Data.SqlClient.SqlDataAdapter
        Me.DsZbirnaListaIznosaObracunaZAP11 = New dsZbirnaListaIznosaObracunaZAP1
        Me.GroupBox1.SuspendLayout()
        CType(Me.unueSveukupnoSvota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueTekuciSvota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueJubilarneSvota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueSveukupnoBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueTekuciBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueJubilarneBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unuePlacaBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unuePlacaSvota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsZbirnaListaIznosaObracunaZAP11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.unueSveukupnoSvota)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.unueTekuciSvota)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.unueJubilarneSvota)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.unueSveukupnoBroj)
        Me.GroupBox1.Controls.Add(Me.unueTekuciBroj)
        Me.GroupBox1.Controls.Add(Me.unueJubilarneBroj)
        Me.GroupBox1.Controls.Add(Me.unuePlacaBroj)
        Me.GroupBox1.Controls.Add(Me.unuePlacaSvota)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LabelWithDivider1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 138)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(278, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 20)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "sveukupno svota:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unueSveukupnoSvota
        '
        Me.unueSveukupnoSvota.AlwaysInEditMode = True
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueSveukupnoSvota.Appearance = Appearance1
        Me.unueSveukupnoSvota.AutoSize = False
        Me.unueSveukupnoSvota.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueSveukupnoSvota.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueSveukupnoSvota.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueSveukupnoSvota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueSveukupnoSvota.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueSveukupnoSvota.FormatString = "#,##0.00"
        Me.unueSveukupnoSvota.Location = New System.Drawing.Point(386, 108)
        Me.unueSveukupnoSvota.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueSveukupnoSvota.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueSveukupnoSvota.MinValue = 0
        Me.unueSveukupnoSvota.Name = "unueSveukupnoSvota"
        Me.unueSveukupnoSvota.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueSveukupnoSvota.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueSveukupnoSvota.ReadOnly = True
        Me.unueSveukupnoSvota.Size = New System.Drawing.Size(112, 22)
        Me.unueSveukupnoSvota.TabIndex = 16
        Me.unueSveukupnoSvota.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueSveukupnoSvota.Tag = ""
        Me.unueSveukupnoSvota.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unueSveukupnoSvota.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(344, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 20)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "svota:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unueTekuciSvota
        '
        Me.unueTekuciSvota.AlwaysInEditMode = True
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueTekuciSvota.Appearance = Appearance2
        Me.unueTekuciSvota.AutoSize = False
        Me.unueTekuciSvota.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueTekuciSvota.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueTekuciSvota.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueTekuciSvota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueTekuciSvota.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueTekuciSvota.FormatString = "#,##0.00"
        Me.unueTekuciSvota.Location = New System.Drawing.Point(386, 70)
        Me.unueTekuciSvota.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueTekuciSvota.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueTekuciSvota.MinValue = 0
        Me.unueTekuciSvota.Name = "unueTekuciSvota"
        Me.unueTekuciSvota.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueTekuciSvota.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueTekuciSvota.Size = New System.Drawing.Size(112, 22)
        Me.unueTekuciSvota.TabIndex = 11
        Me.unueTekuciSvota.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueTekuciSvota.Tag = ""
        Me.unueTekuciSvota.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unueTekuciSvota.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(344, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "svota:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unueJubilarneSvota
        '
        Me.unueJubilarneSvota.AlwaysInEditMode = True
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueJubilarneSvota.Appearance = Appearance3
        Me.unueJubilarneSvota.AutoSize = False
        Me.unueJubilarneSvota.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueJubilarneSvota.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueJubilarneSvota.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueJubilarneSvota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueJubilarneSvota.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueJubilarneSvota.FormatString = "#,##0.00"
        Me.unueJubilarneSvota.Location = New System.Drawing.Point(386, 44)
        Me.unueJubilarneSvota.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unueJubilarneSvota.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueJubilarneSvota.MinValue = 0
        Me.unueJubilarneSvota.Name = "unueJubilarneSvota"
        Me.unueJubilarneSvota.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueJubilarneSvota.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueJubilarneSvota.Size = New System.Drawing.Size(112, 22)
        Me.unueJubilarneSvota.TabIndex = 7
        Me.unueJubilarneSvota.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueJubilarneSvota.Tag = ""
        Me.unueJubilarneSvota.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unueJubilarneSvota.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(344, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "svota:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unueSveukupnoBroj
        '
        Me.unueSveukupnoBroj.AlwaysInEditMode = True
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueSveukupnoBroj.Appearance = Appearance4
        Me.unueSveukupnoBroj.AutoSize = False
        Me.unueSveukupnoBroj.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueSveukupnoBroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueSveukupnoBroj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueSveukupnoBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueSveukupnoBroj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueSveukupnoBroj.FormatString = "#0"
        Me.unueSveukupnoBroj.Location = New System.Drawing.Point(208, 108)
        Me.unueSveukupnoBroj.MaskInput = "{LOC}nnn,nnn"
        Me.unueSveukupnoBroj.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueSveukupnoBroj.MinValue = 0
        Me.unueSveukupnoBroj.Name = "unueSveukupnoBroj"
        Me.unueSveukupnoBroj.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueSveukupnoBroj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueSveukupnoBroj.ReadOnly = True
        Me.unueSveukupnoBroj.Size = New System.Drawing.Size(68, 22)
        Me.unueSveukupnoBroj.TabIndex = 14
        Me.unueSveukupnoBroj.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueSveukupnoBroj.Tag = ""
        Me.unueSveukupnoBroj.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unueSveukupnoBroj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueTekuciBroj
        '
        Me.unueTekuciBroj.AlwaysInEditMode = True
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueTekuciBroj.Appearance = Appearance5
        Me.unueTekuciBroj.AutoSize = False
        Me.unueTekuciBroj.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueTekuciBroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueTekuciBroj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueTekuciBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueTekuciBroj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueTekuciBroj.FormatString = "#0"
        Me.unueTekuciBroj.Location = New System.Drawing.Point(208, 70)
        Me.unueTekuciBroj.MaskInput = "{LOC}nnn,nnn"
        Me.unueTekuciBroj.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueTekuciBroj.MinValue = 0
        Me.unueTekuciBroj.Name = "unueTekuciBroj"
        Me.unueTekuciBroj.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueTekuciBroj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueTekuciBroj.Size = New System.Drawing.Size(68, 22)
        Me.unueTekuciBroj.TabIndex = 9
        Me.unueTekuciBroj.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueTekuciBroj.Tag = ""
        Me.unueTekuciBroj.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unueTekuciBroj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unueJubilarneBroj
        '
        Me.unueJubilarneBroj.AlwaysInEditMode = True
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueJubilarneBroj.Appearance = Appearance6
        Me.unueJubilarneBroj.AutoSize = False
        Me.unueJubilarneBroj.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unueJubilarneBroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unueJubilarneBroj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueJubilarneBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unueJubilarneBroj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unueJubilarneBroj.FormatString = "#0"
        Me.unueJubilarneBroj.Location = New System.Drawing.Point(208, 44)
        Me.unueJubilarneBroj.MaskInput = "{LOC}nnn,nnn"
        Me.unueJubilarneBroj.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unueJubilarneBroj.MinValue = 0
        Me.unueJubilarneBroj.Name = "unueJubilarneBroj"
        Me.unueJubilarneBroj.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueJubilarneBroj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unueJubilarneBroj.Size = New System.Drawing.Size(68, 22)
        Me.unueJubilarneBroj.TabIndex = 5
        Me.unueJubilarneBroj.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unueJubilarneBroj.Tag = ""
        Me.unueJubilarneBroj.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unueJubilarneBroj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unuePlacaBroj
        '
        Me.unuePlacaBroj.AlwaysInEditMode = True
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unuePlacaBroj.Appearance = Appearance7
        Me.unuePlacaBroj.AutoSize = False
        Me.unuePlacaBroj.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unuePlacaBroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unuePlacaBroj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unuePlacaBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unuePlacaBroj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unuePlacaBroj.FormatString = "#0"
        Me.unuePlacaBroj.Location = New System.Drawing.Point(208, 18)
        Me.unuePlacaBroj.MaskInput = "{LOC}nnn,nnn"
        Me.unuePlacaBroj.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unuePlacaBroj.MinValue = 0
        Me.unuePlacaBroj.Name = "unuePlacaBroj"
        Me.unuePlacaBroj.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unuePlacaBroj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unuePlacaBroj.Size = New System.Drawing.Size(68, 22)
        Me.unuePlacaBroj.TabIndex = 1
        Me.unuePlacaBroj.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unuePlacaBroj.Tag = ""
        Me.unuePlacaBroj.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unuePlacaBroj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'unuePlacaSvota
        '
        Me.unuePlacaSvota.AlwaysInEditMode = True
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unuePlacaSvota.Appearance = Appearance8
        Me.unuePlacaSvota.AutoSize = False
        Me.unuePlacaSvota.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.unuePlacaSvota.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.unuePlacaSvota.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unuePlacaSvota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.unuePlacaSvota.ForeColor = System.Drawing.Color.MidnightBlue
        Me.unuePlacaSvota.FormatString = "#,##0.00"
        Me.unuePlacaSvota.Location = New System.Drawing.Point(386, 18)
        Me.unuePlacaSvota.MaskInput = "{LOC}n,nnn,nnn,nnn.nn"
        Me.unuePlacaSvota.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.unuePlacaSvota.MinValue = 0
        Me.unuePlacaSvota.Name = "unuePlacaSvota"
        Me.unuePlacaSvota.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unuePlacaSvota.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unuePlacaSvota.Size = New System.Drawing.Size(112, 22)
        Me.unuePlacaSvota.TabIndex = 3
        Me.unuePlacaSvota.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unuePlacaSvota.Tag = ""
        Me.unuePlacaSvota.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.unuePlacaSvota.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(222, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Sveukupno naloga:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelWithDivider1
        '
        Me.LabelWithDivider1.Location = New System.Drawing.Point(6, 96)
        Me.LabelWithDivider1.Name = "LabelWithDivider1"
        Me.LabelWithDivider1.Size = New System.Drawing.Size(496, 10)
        Me.LabelWithDivider1.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(222, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Broj naloga za tekuće izdatke:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Broj naloga za jubilarne nagrade:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(222, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Broj naloga za plaću:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIspis
        '
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnIspis.Appearance = Appearance9
        Me.btnIspis.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnIspis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnIspis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIspis.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnIspis.Location = New System.Drawing.Point(4, 146)
        Me.btnIspis.Name = "btnIspis"
        Me.btnIspis.ShowFocusRect = False
        Me.btnIspis.ShowOutline = False
        Me.btnIspis.Size = New System.Drawing.Size(100, 24)
        Me.btnIspis.TabIndex = 1
        Me.btnIspis.Text = "F4 - &Ispis"
        Me.btnIspis.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.btnIspis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnZatvori
        '
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance10
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnZatvori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(410, 146)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(100, 24)
        Me.btnZatvori.TabIndex = 2
        Me.btnZatvori.Text = "Esc - &Zatvori"
        Me.btnZatvori.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.btnZatvori.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cn
        '
        Me.cn.ConnectionString = "workstation id=dbhost.example;packet size=4096;integrated security=SSPI;data source=dbhost.example;persist secu" & _
            "rity info=False;initial catalog=VGOD_RAZVOJ"
        '
        'cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN
        '
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN.CommandText = "dbo.[S_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN]"
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN.CommandType = System.Data.CommandType.StoredProcedure
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN.Connection = Me.cn
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11))
        '
        'da
        '
        Me.da.SelectCommand = Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN
        '
        'DsZbirnaListaIznosaObracunaZAP11
        '
        Me.DsZbirnaListaIznosaObracunaZAP11.DataSetName = "dsZbirnaListaIznosaObracunaZAP1"
        Me.DsZbirnaListaIznosaObracunaZAP11.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'frmVirmaniNaloziPrilog1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(514, 174)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.btnIspis)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVirmaniNaloziPrilog1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nalog za isplatu - Prilog 1"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.unueSveukupnoSvota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueTekuciSvota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueJubilarneSvota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueSveukupnoBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueTekuciBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueJubilarneBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unuePlacaBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unuePlacaSvota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsZbirnaListaIznosaObracunaZAP11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
