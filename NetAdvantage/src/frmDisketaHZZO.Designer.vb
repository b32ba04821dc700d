Partial Class frmDisketaHZZO
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDisketaHZZO))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.btnGeneriraj = New Infragistics.Win.Misc.UltraButton()
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.rkdp = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ugovaratelj = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.utxtModelZaPNBZaduzenja = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.udteDatumUplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.S_OD_REKAP_FIKSNE = New System.Data.SqlClient.SqlCommand()
        Me.daTotaliUstanove = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.DsTotaliUstanove1 = New dsTotaliUstanove()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.rkdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugovaratelj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utxtModelZaPNBZaduzenja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.UltraButton1)
        Me.Panel2.Controls.Add(Me.btnGeneriraj)
        Me.Panel2.Controls.Add(Me.btnZatvori)
        Me.Panel2.Location = New System.Drawing.Point(8, 136)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 24)
        Me.Panel2.TabIndex = 1
        '
        'UltraButton1
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton1.Appearance = Appearance1
        Me.UltraButton1.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton1.ImageSize = New System.Drawing.Size(24, 16)
        Me.UltraButton1.Location = New System.Drawing.Point(122, 0)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowFocusRect = False
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(116, 24)
        Me.UltraButton1.TabIndex = 6
        Me.UltraButton1.Text = "F5 - &Ispiši"
        '
        'btnGeneriraj
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnGeneriraj.Appearance = Appearance2
        Me.btnGeneriraj.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnGeneriraj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnGeneriraj.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnGeneriraj.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnGeneriraj.Location = New System.Drawing.Point(0, 0)
        Me.btnGeneriraj.Name = "btnGeneriraj"
        Me.btnGeneriraj.ShowFocusRect = False
        Me.btnGeneriraj.ShowOutline = False
        Me.btnGeneriraj.Size = New System.Drawing.Size(116, 24)
        Me.btnGeneriraj.TabIndex = 5
        Me.btnGeneriraj.Text = "F9 - &Generiraj"
        '
        'btnZatvori
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance3
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnZatvori.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(244, 0)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(116, 24)
        Me.btnZatvori.TabIndex = 7
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraLabel4)
        Me.GroupBox1.Controls.Add(Me.UltraLabel2)
        Me.GroupBox1.Controls.Add(Me.rkdp)
        Me.GroupBox1.Controls.Add(Me.ugovaratelj)
        Me.GroupBox1.Controls.Add(Me.utxtModelZaPNBZaduzenja)
        Me.GroupBox1.Controls.Add(Me.UltraLabel3)
        Me.GroupBox1.Controls.Add(Me.udteDatumUplate)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'UltraLabel4
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 64)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(140, 23)
        Me.UltraLabel4.TabIndex = 9
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "RKDP:"
        '
        'UltraLabel2
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 40)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(136, 23)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Šifra ugovaratelja:"
        '
        'rkdp
        '
        Me.rkdp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.rkdp.Location = New System.Drawing.Point(164, 64)
        Me.rkdp.MaxLength = 5
        Me.rkdp.Name = "rkdp"
        Me.rkdp.Size = New System.Drawing.Size(92, 21)
        Me.rkdp.TabIndex = 3
        '
        'ugovaratelj
        '
        Me.ugovaratelj.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ugovaratelj.Location = New System.Drawing.Point(164, 40)
        Me.ugovaratelj.MaxLength = 7
        Me.ugovaratelj.Name = "ugovaratelj"
        Me.ugovaratelj.Size = New System.Drawing.Size(92, 21)
        Me.ugovaratelj.TabIndex = 2
        '
        'utxtModelZaPNBZaduzenja
        '
        Me.utxtModelZaPNBZaduzenja.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.utxtModelZaPNBZaduzenja.Location = New System.Drawing.Point(164, 88)
        Me.utxtModelZaPNBZaduzenja.MaxLength = 10
        Me.utxtModelZaPNBZaduzenja.Name = "utxtModelZaPNBZaduzenja"
        Me.utxtModelZaPNBZaduzenja.Size = New System.Drawing.Size(92, 21)
        Me.utxtModelZaPNBZaduzenja.TabIndex = 4
        '
        'UltraLabel3
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 88)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Šifra obustave:"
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
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(152, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Datum uplate:"
        '
        'S_OD_REKAP_FIKSNE
        '
        Me.S_OD_REKAP_FIKSNE.CommandText = "dbo.[S_OD_REKAP_FIKSNE]"
        Me.S_OD_REKAP_FIKSNE.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_REKAP_FIKSNE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.S_OD_REKAP_FIKSNE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11))
        '
        'daTotaliUstanove
        '
        Me.daTotaliUstanove.SelectCommand = Me.SqlSelectCommand1
        Me.daTotaliUstanove.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "V_OD_OBRACUN_RADNIK_TOTALI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDOBRACUN", "IDOBRACUN"), New System.Data.Common.DataColumnMapping("UKUPNOBRUTO", "UKUPNOBRUTO"), New System.Data.Common.DataColumnMapping("UKUPNOOSNOVICAZADOPRINOS", "UKUPNOOSNOVICAZADOPRINOS"), New System.Data.Common.DataColumnMapping("UKUPNODOPRINOSI", "UKUPNODOPRINOSI"), New System.Data.Common.DataColumnMapping("UKUPNOOO", "UKUPNOOO"), New System.Data.Common.DataColumnMapping("UKUPNOOLAKSICE", "UKUPNOOLAKSICE"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZNOPRIZNATEOLAKSICE", "UKUPNOPOREZNOPRIZNATEOLAKSICE"), New System.Data.Common.DataColumnMapping("POREZNAOSNOVICA", "POREZNAOSNOVICA"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZ", "UKUPNOPOREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPRIREZ", "UKUPNOPRIREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZIPRIREZ", "UKUPNOPOREZIPRIREZ"), New System.Data.Common.DataColumnMapping("NETOPLACA", "NETOPLACA"), New System.Data.Common.DataColumnMapping("UKUPNONETONAKNADE", "UKUPNONETONAKNADE"), New System.Data.Common.DataColumnMapping("NETOPRIMANJA", "NETOPRIMANJA"), New System.Data.Common.DataColumnMapping("UKUPNOOBUSTAVE", "UKUPNOOBUSTAVE"), New System.Data.Common.DataColumnMapping("UKUPNOZAISPLATU", "UKUPNOZAISPLATU")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT IDOBRACUN, SUM(UKUPNOBRUTO) AS UKUPNOBRUTO, SUM(UKUPNOOSNOVICAZADOPRINOS)" & _
            " AS UKUPNOOSNOVICAZADOPRINOS, SUM(UKUPNODOPRINOSI) AS UKUPNODOPRINOSI, SUM(UKUPN" & _
            "OOO) AS UKUPNOOO, SUM(UKUPNOOLAKSICE) AS UKUPNOOLAKSICE, SUM(UKUPNOPOREZNOPRIZN" & _
            "ATEOLAKSICE) AS UKUPNOPOREZNOPRIZNATEOLAKSICE, SUM(POREZNAOSNOVICA) AS POREZNAOS" & _
            "NOVICA, SUM(UKUPNOPOREZ) AS UKUPNOPOREZ, SUM(UKUPNOPRIREZ) AS UKUPNOPRIREZ, SUM(" & _
            "UKUPNOPOREZIPRIREZ) AS UKUPNOPOREZIPRIREZ, SUM(NETOPLACA) AS NETOPLACA, SUM(UKUP" & _
            "NONETONAKNADE) AS UKUPNONETONAKNADE, SUM(NETOPRIMANJA) AS NETOPRIMANJA, SUM(UKUP" & _
            "NOOBUSTAVE) AS UKUPNOOBUSTAVE, SUM(UKUPNOZAISPLATU) AS UKUPNOZAISPLATU FROM V_OD" & _
            "_OBRACUN_RADNIK_TOTALI GROUP BY IDOBRACUN HAVING (IDOBRACUN = @idobracun)"
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@idobracun", System.Data.SqlDbType.NVarChar, 11, "IDOBRACUN"))
        '
        'DsTotaliUstanove1
        '
        Me.DsTotaliUstanove1.DataSetName = "dsTotaliUstanove"
        Me.DsTotaliUstanove1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'frmDisketaHZZO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 168)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmDisketaHZZO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disketa za HZZO"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.rkdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugovaratelj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utxtModelZaPNBZaduzenja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteDatumUplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGeneriraj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents udteDatumUplate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents utxtModelZaPNBZaduzenja As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents S_OD_REKAP_FIKSNE As System.Data.SqlClient.SqlCommand
    Friend WithEvents daTotaliUstanove As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsTotaliUstanove1 As dsTotaliUstanove
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rkdp As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ugovaratelj As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel

#End Region

End Class
