Option Strict Off
Option Explicit On

Partial Public Class frmBrisanjeStavkiKriznog
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim Appearance2 As New Infragistics.Win.Appearance
        Dim Appearance3 As New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.btnIzborObracuna = New System.Windows.Forms.Button
        Me.sifraobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
		Me.btnBrisanje = New Infragistics.Win.Misc.UltraButton
		Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.cn = New System.Data.SqlClient.SqlConnection
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA = New System.Data.SqlClient.SqlCommand
        Me.da = New System.Data.SqlClient.SqlDataAdapter
        Me.DsListaIznosaRadnika1 = New dsListaIznosaRadnika
        Me.KrizniPorezDS1 = New KrizniPorezDS
        Me.GroupBox1.SuspendLayout()
        CType(Me.DsListaIznosaRadnika1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KrizniPorezDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnIzborObracuna)
        Me.GroupBox1.Controls.Add(Me.sifraobracuna)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Obračun "
        '
        'btnIzborObracuna
        '
        Me.btnIzborObracuna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIzborObracuna.Location = New System.Drawing.Point(116, 20)
        Me.btnIzborObracuna.Name = "btnIzborObracuna"
        Me.btnIzborObracuna.Size = New System.Drawing.Size(26, 20)
        Me.btnIzborObracuna.TabIndex = 3
        Me.btnIzborObracuna.Text = "..."
        '
        'sifraobracuna
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.sifraobracuna.Appearance = Appearance1
        Me.sifraobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.sifraobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Text
        Me.sifraobracuna.Location = New System.Drawing.Point(12, 20)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.TabIndex = 2
        Me.sifraobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.sifraobracuna.TabStop = False
        '
        'btnBrisanje
        '
        Me.btnBrisanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.btnBrisanje.Appearance = Appearance2
        Me.btnBrisanje.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnBrisanje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Bottom
        Me.btnBrisanje.Enabled = False
        Me.btnBrisanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBrisanje.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnBrisanje.Location = New System.Drawing.Point(4, 62)
        Me.btnBrisanje.Name = "btnBrisanje"
        Me.btnBrisanje.ShowFocusRect = False
        Me.btnBrisanje.ShowOutline = False
        Me.btnBrisanje.Size = New System.Drawing.Size(100, 24)
        Me.btnBrisanje.TabIndex = 3
        Me.btnBrisanje.Text = "Prihvati"
        '
        'btnZatvori
        '
        Me.btnZatvori.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.btnZatvori.Appearance = Appearance3
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Bottom
        Me.btnZatvori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(110, 62)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(100, 24)
        Me.btnZatvori.TabIndex = 4
        Me.btnZatvori.Text = "Odustani"
        '
        'cn
        '
        Me.cn.ConnectionString = "packet size=4096;integrated security=SSPI;data source=RAZVOJ;persist security info" & _
            "=False;initial catalog=VGOD_POCETNA"
        '
        'cmS_OD_LISTA_IZNOSA_RADNIKA
        '
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.CommandText = "dbo.[S_OD_LISTA_IZNOSA_RADNIKA]"
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.CommandType = System.Data.CommandType.StoredProcedure
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Connection = Me.cn
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11))
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MJESECOBRACUNA", System.Data.SqlDbType.VarChar, 2))
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINAOBRACUNA", System.Data.SqlDbType.VarChar, 4))
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SORT", System.Data.SqlDbType.Int, 4))
        '
        'da
        '
        Me.da.SelectCommand = Me.cmS_OD_LISTA_IZNOSA_RADNIKA
        '
        'DsListaIznosaRadnika1
        '
        Me.DsListaIznosaRadnika1.DataSetName = "dsListaIznosaRadnika"
        Me.DsListaIznosaRadnika1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'KrizniPorezDS1
        '
        Me.KrizniPorezDS1.DataSetName = "KrizniPorezDS"
        Me.KrizniPorezDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'frmBrisanjeStavkiKriznog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(214, 92)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.btnBrisanje)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrisanjeStavkiKriznog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brisanje Stavki Kriznog Poreza"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DsListaIznosaRadnika1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KrizniPorezDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents btnIzborObracuna As System.Windows.Forms.Button
	Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
	Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cn As System.Data.SqlClient.SqlConnection
	Friend WithEvents da As System.Data.SqlClient.SqlDataAdapter
	Friend WithEvents cmS_OD_LISTA_IZNOSA_RADNIKA As System.Data.SqlClient.SqlCommand
	Friend WithEvents DsListaIznosaRadnika1 As dsListaIznosaRadnika
    Friend WithEvents KrizniPorezDS1 As KrizniPorezDS
    Friend WithEvents btnBrisanje As Infragistics.Win.Misc.UltraButton
#End Region
End Class
