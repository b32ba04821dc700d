Partial Class frmZbirnaListaIznosaObracunaZAP1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnIzborObracuna As System.Windows.Forms.Button
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btnIspis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cn As System.Data.SqlClient.SqlConnection
    Friend WithEvents da As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsZbirnaListaIznosaObracunaZAP11 As dsZbirnaListaIznosaObracunaZAP1
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmZbirnaListaIznosaObracunaZAP1))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnIzborObracuna = New System.Windows.Forms.Button
        Me.sifraobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.btnIspis = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.cn = New System.Data.SqlClient.SqlConnection
        Me.cmS_OD_ZBIRNA_LISTA_IZNOSA_ZA_OBRACUN = New System.Data.SqlClient.SqlCommand
        Me.da = New System.Data.SqlClient.SqlDataAdapter
        Me.DsZbirnaListaIznosaObracunaZAP11 = New dsZbirnaListaIznosaObracunaZAP1
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.DsZbirnaListaIznosaObracunaZAP11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnIzborObracuna)
        Me.GroupBox1.Controls.Add(Me.sifraobracuna)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 44)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Obračun "
        '
        'btnIzborObracuna
        '
        Me.btnIzborObracuna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIzborObracuna.Location = New System.Drawing.Point(198, 16)
        Me.btnIzborObracuna.Name = "btnIzborObracuna"
        Me.btnIzborObracuna.Size = New System.Drawing.Size(26, 20)
        Me.btnIzborObracuna.TabIndex = 3
        Me.btnIzborObracuna.Text = "..."
        '
        'sifraobracuna
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.sifraobracuna.Appearance = Appearance1
        Me.sifraobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.sifraobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
        Me.sifraobracuna.Location = New System.Drawing.Point(94, 16)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.TabIndex = 2
        Me.sifraobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.sifraobracuna.TabStop = False
        '
        'btnIspis
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnIspis.Appearance = Appearance2
        Me.btnIspis.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnIspis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000Button
        Me.btnIspis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIspis.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnIspis.Location = New System.Drawing.Point(4, 52)
        Me.btnIspis.Name = "btnIspis"
        Me.btnIspis.ShowFocusRect = False
        Me.btnIspis.ShowOutline = False
        Me.btnIspis.Size = New System.Drawing.Size(100, 24)
        Me.btnIspis.TabIndex = 3
        Me.btnIspis.Text = "F4 - &Ispis"
        Me.btnIspis.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnIspis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnZatvori
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance3
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2000Button
        Me.btnZatvori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(208, 52)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(100, 24)
        Me.btnZatvori.TabIndex = 4
        Me.btnZatvori.Text = "Esc - &Zatvori"
        Me.btnZatvori.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZatvori.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cn
        '
        Me.cn.ConnectionString = "workstation id=devhost;packet size=4096;integrated security=SSPI;data source=dbserver.example;persist secu" & _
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
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Broj obračuna:"
        '
        'frmZbirnaListaIznosaObracunaZAP1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 80)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.btnIspis)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZbirnaListaIznosaObracunaZAP1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zbirna lista iznosa za obračun (Obrazac ZAP-1)"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DsZbirnaListaIznosaObracunaZAP11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
