Partial Public Class frmListaIznosaRadnika
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnMjesec As System.Windows.Forms.RadioButton
    Friend WithEvents btnIzborObracuna As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents sifraobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btnIspis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnZatvori As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbtnObracun As System.Windows.Forms.RadioButton
    Friend WithEvents cn As System.Data.SqlClient.SqlConnection
    Friend WithEvents da As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnSortPrezime As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSortSifra As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnPapirUspravno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnPapirPolozeno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnGodisnjagodinaobracuna As System.Windows.Forms.RadioButton
    Friend WithEvents godisnjagodinaobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents mjesecobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents godinaobracuna As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents cmS_OD_LISTA_IZNOSA_RADNIKA As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsListaIznosaRadnika1 As dsListaIznosaRadnika
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents optLista1 As System.Windows.Forms.RadioButton
    Friend WithEvents optLista2 As System.Windows.Forms.RadioButton
    Friend WithEvents KrizniPorezDS1 As KrizniPorezDS
    Friend WithEvents rbtnSortBySifra As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSortByName As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmListaIznosaRadnika))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.godisnjagodinaobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.rbtnGodisnjagodinaobracuna = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.mjesecobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.rbtnMjesec = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnIzborObracuna = New System.Windows.Forms.Button
        Me.sifraobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.rbtnObracun = New System.Windows.Forms.RadioButton
        Me.godinaobracuna = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnIspis = New Infragistics.Win.Misc.UltraButton
        Me.btnZatvori = New Infragistics.Win.Misc.UltraButton
        Me.cn = New System.Data.SqlClient.SqlConnection
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA = New System.Data.SqlClient.SqlCommand
        Me.da = New System.Data.SqlClient.SqlDataAdapter
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbtnSortBySifra = New System.Windows.Forms.RadioButton
        Me.rbtnSortByName = New System.Windows.Forms.RadioButton
        Me.rbtnSortSifra = New System.Windows.Forms.RadioButton
        Me.rbtnSortPrezime = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbtnPapirUspravno = New System.Windows.Forms.RadioButton
        Me.rbtnPapirPolozeno = New System.Windows.Forms.RadioButton
        Me.DsListaIznosaRadnika1 = New dsListaIznosaRadnika
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.optLista1 = New System.Windows.Forms.RadioButton
        Me.optLista2 = New System.Windows.Forms.RadioButton
        Me.KrizniPorezDS1 = New KrizniPorezDS
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DsListaIznosaRadnika1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.KrizniPorezDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.godisnjagodinaobracuna)
        Me.GroupBox1.Controls.Add(Me.rbtnGodisnjagodinaobracuna)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.mjesecobracuna)
        Me.GroupBox1.Controls.Add(Me.rbtnMjesec)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnIzborObracuna)
        Me.GroupBox1.Controls.Add(Me.sifraobracuna)
        Me.GroupBox1.Controls.Add(Me.rbtnObracun)
        Me.GroupBox1.Controls.Add(Me.godinaobracuna)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Obračun "
        '
        'godisnjagodinaobracuna
        '
        Me.godisnjagodinaobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.godisnjagodinaobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.LeaveAsIs
        Me.godisnjagodinaobracuna.InputMask = "nnnn"
        Me.godisnjagodinaobracuna.Location = New System.Drawing.Point(118, 100)
        Me.godisnjagodinaobracuna.MaxValue = "2100"
        Me.godisnjagodinaobracuna.MinValue = "2004"
        Me.godisnjagodinaobracuna.Name = "godisnjagodinaobracuna"
        Me.godisnjagodinaobracuna.Size = New System.Drawing.Size(38, 20)
        Me.godisnjagodinaobracuna.TabIndex = 11
        Me.godisnjagodinaobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'rbtnGodisnjagodinaobracuna
        '
        Me.rbtnGodisnjagodinaobracuna.Location = New System.Drawing.Point(10, 100)
        Me.rbtnGodisnjagodinaobracuna.Name = "rbtnGodisnjagodinaobracuna"
        Me.rbtnGodisnjagodinaobracuna.Size = New System.Drawing.Size(124, 20)
        Me.rbtnGodisnjagodinaobracuna.TabIndex = 10
        Me.rbtnGodisnjagodinaobracuna.Text = "&Godina obračuna:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 23)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "ili"
        '
        'mjesecobracuna
        '
        Me.mjesecobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.mjesecobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.LeaveAsIs
        Me.mjesecobracuna.InputMask = "nn"
        Me.mjesecobracuna.Location = New System.Drawing.Point(118, 58)
        Me.mjesecobracuna.MaxValue = "12"
        Me.mjesecobracuna.MinValue = "01"
        Me.mjesecobracuna.Name = "mjesecobracuna"
        Me.mjesecobracuna.Size = New System.Drawing.Size(26, 20)
        Me.mjesecobracuna.TabIndex = 6
        Me.mjesecobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'rbtnMjesec
        '
        Me.rbtnMjesec.Location = New System.Drawing.Point(10, 58)
        Me.rbtnMjesec.Name = "rbtnMjesec"
        Me.rbtnMjesec.Size = New System.Drawing.Size(122, 20)
        Me.rbtnMjesec.TabIndex = 4
        Me.rbtnMjesec.Text = "&Mjesec obračuna:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ili"
        '
        'btnIzborObracuna
        '
        Me.btnIzborObracuna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIzborObracuna.Location = New System.Drawing.Point(224, 16)
        Me.btnIzborObracuna.Name = "btnIzborObracuna"
        Me.btnIzborObracuna.Size = New System.Drawing.Size(26, 20)
        Me.btnIzborObracuna.TabIndex = 3
        Me.btnIzborObracuna.Text = "..."
        '
        'sifraobracuna
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.sifraobracuna.Appearance = Appearance1
        Me.sifraobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.sifraobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.AlwaysUpperCase
        Me.sifraobracuna.Location = New System.Drawing.Point(120, 16)
        Me.sifraobracuna.Name = "sifraobracuna"
        Me.sifraobracuna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.sifraobracuna.ReadOnly = True
        Me.sifraobracuna.TabIndex = 2
        Me.sifraobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.sifraobracuna.TabStop = False
        '
        'rbtnObracun
        '
        Me.rbtnObracun.Checked = True
        Me.rbtnObracun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbtnObracun.Location = New System.Drawing.Point(10, 16)
        Me.rbtnObracun.Name = "rbtnObracun"
        Me.rbtnObracun.Size = New System.Drawing.Size(112, 20)
        Me.rbtnObracun.TabIndex = 0
        Me.rbtnObracun.TabStop = True
        Me.rbtnObracun.Text = "&Broj obračuna:"
        '
        'godinaobracuna
        '
        Me.godinaobracuna.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.godinaobracuna.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.LeaveAsIs
        Me.godinaobracuna.InputMask = "nnnn"
        Me.godinaobracuna.Location = New System.Drawing.Point(258, 58)
        Me.godinaobracuna.MaxValue = "2100"
        Me.godinaobracuna.MinValue = "2004"
        Me.godinaobracuna.Name = "godinaobracuna"
        Me.godinaobracuna.Size = New System.Drawing.Size(38, 20)
        Me.godinaobracuna.TabIndex = 8
        Me.godinaobracuna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(164, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Godina obračuna:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIspis
        '
        Me.btnIspis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), System.Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnIspis.Appearance = Appearance2
        Me.btnIspis.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnIspis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnIspis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnIspis.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnIspis.Location = New System.Drawing.Point(4, 274)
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
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), System.Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZatvori.Appearance = Appearance3
        Me.btnZatvori.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnZatvori.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnZatvori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZatvori.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnZatvori.Location = New System.Drawing.Point(208, 274)
        Me.btnZatvori.Name = "btnZatvori"
        Me.btnZatvori.ShowFocusRect = False
        Me.btnZatvori.ShowOutline = False
        Me.btnZatvori.Size = New System.Drawing.Size(100, 24)
        Me.btnZatvori.TabIndex = 4
        Me.btnZatvori.Text = "Esc - &Zatvori"
        '
        'cn
        '
        Me.cn.ConnectionString = "packet size=4096;integrated security=SSPI;data source=dbserver.example;persist security inf" & _
            "o=False;initial catalog=VGOD_POCETNA"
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
        Me.cmS_OD_LISTA_IZNOSA_RADNIKA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZBRAJASATE", System.Data.SqlDbType.Bit, 1))
        '
        'da
        '
        Me.da.SelectCommand = Me.cmS_OD_LISTA_IZNOSA_RADNIKA
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.rbtnSortSifra)
        Me.GroupBox2.Controls.Add(Me.rbtnSortPrezime)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 184)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 42)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Poredak"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.rbtnSortBySifra)
        Me.GroupBox4.Controls.Add(Me.rbtnSortByName)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 42)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Poredak"
        '
        'rbtnSortBySifra
        '
        Me.rbtnSortBySifra.Checked = True
        Me.rbtnSortBySifra.Location = New System.Drawing.Point(8, 16)
        Me.rbtnSortBySifra.Name = "rbtnSortBySifra"
        Me.rbtnSortBySifra.Size = New System.Drawing.Size(114, 20)
        Me.rbtnSortBySifra.TabIndex = 0
        Me.rbtnSortBySifra.TabStop = True
        Me.rbtnSortBySifra.Text = "&Šifra radnika"
        '
        'rbtnSortByName
        '
        Me.rbtnSortByName.Location = New System.Drawing.Point(176, 16)
        Me.rbtnSortByName.Name = "rbtnSortByName"
        Me.rbtnSortByName.Size = New System.Drawing.Size(120, 20)
        Me.rbtnSortByName.TabIndex = 1
        Me.rbtnSortByName.Text = "&Prezime i ime"
        '
        'rbtnSortSifra
        '
        Me.rbtnSortSifra.Checked = True
        Me.rbtnSortSifra.Location = New System.Drawing.Point(8, 16)
        Me.rbtnSortSifra.Name = "rbtnSortSifra"
        Me.rbtnSortSifra.Size = New System.Drawing.Size(114, 20)
        Me.rbtnSortSifra.TabIndex = 0
        Me.rbtnSortSifra.TabStop = True
        Me.rbtnSortSifra.Text = "&Šifra radnika"
        '
        'rbtnSortPrezime
        '
        Me.rbtnSortPrezime.Location = New System.Drawing.Point(182, 16)
        Me.rbtnSortPrezime.Name = "rbtnSortPrezime"
        Me.rbtnSortPrezime.Size = New System.Drawing.Size(116, 20)
        Me.rbtnSortPrezime.TabIndex = 1
        Me.rbtnSortPrezime.Text = "&Prezime i ime"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.rbtnPapirUspravno)
        Me.GroupBox3.Controls.Add(Me.rbtnPapirPolozeno)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(4, 228)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(304, 42)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Orijentacija papira"
        '
        'rbtnPapirUspravno
        '
        Me.rbtnPapirUspravno.Checked = True
        Me.rbtnPapirUspravno.Location = New System.Drawing.Point(8, 16)
        Me.rbtnPapirUspravno.Name = "rbtnPapirUspravno"
        Me.rbtnPapirUspravno.Size = New System.Drawing.Size(114, 20)
        Me.rbtnPapirUspravno.TabIndex = 0
        Me.rbtnPapirUspravno.TabStop = True
        Me.rbtnPapirUspravno.Text = "&Uspravno"
        '
        'rbtnPapirPolozeno
        '
        Me.rbtnPapirPolozeno.Location = New System.Drawing.Point(178, 16)
        Me.rbtnPapirPolozeno.Name = "rbtnPapirPolozeno"
        Me.rbtnPapirPolozeno.Size = New System.Drawing.Size(116, 20)
        Me.rbtnPapirPolozeno.TabIndex = 1
        Me.rbtnPapirPolozeno.Text = "P&oloženo"
        '
        'DsListaIznosaRadnika1
        '
        Me.DsListaIznosaRadnika1.DataSetName = "dsListaIznosaRadnika"
        Me.DsListaIznosaRadnika1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.optLista1)
        Me.GroupBox5.Controls.Add(Me.optLista2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 136)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(304, 42)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Poredak"
        '
        'optLista1
        '
        Me.optLista1.Checked = True
        Me.optLista1.Location = New System.Drawing.Point(8, 16)
        Me.optLista1.Name = "optLista1"
        Me.optLista1.Size = New System.Drawing.Size(168, 20)
        Me.optLista1.TabIndex = 0
        Me.optLista1.TabStop = True
        Me.optLista1.Text = "Lista &1 (bez krizog poreza)"
        '
        'optLista2
        '
        Me.optLista2.Location = New System.Drawing.Point(176, 16)
        Me.optLista2.Name = "optLista2"
        Me.optLista2.Size = New System.Drawing.Size(136, 20)
        Me.optLista2.TabIndex = 1
        Me.optLista2.Text = "Lista &2 (krizni porez)"
        '
        'KrizniPorezDS1
        '
        Me.KrizniPorezDS1.DataSetName = "KrizniPorezDS"
        Me.KrizniPorezDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'frmListaIznosaRadnika
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 304)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnZatvori)
        Me.Controls.Add(Me.btnIspis)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListaIznosaRadnika"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista iznosa radnika"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DsListaIznosaRadnika1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.KrizniPorezDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
