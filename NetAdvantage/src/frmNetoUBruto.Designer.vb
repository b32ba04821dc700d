Option Strict Off
Option Explicit On 

Partial Class frmNetoUBruto
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Protected WithEvents trazenineto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Protected WithEvents prethodnibruto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents prethodnineto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents prirez As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Protected WithEvents ooUIzracunu As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents dvOlaksice As System.Data.DataView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Protected WithEvents izracunatibruto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btnPrikaziPoreznuKarticu As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNetoUBruto))
        Me.trazenineto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.prethodnibruto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.prethodnineto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.prirez = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ooUIzracunu = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.dvOlaksice = New System.Data.DataView
        Me.Label6 = New System.Windows.Forms.Label
        Me.izracunatibruto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.btnPrikaziPoreznuKarticu = New Infragistics.Win.Misc.UltraButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        CType(Me.trazenineto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prethodnibruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prethodnineto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prirez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ooUIzracunu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.izracunatibruto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trazenineto
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.trazenineto.Appearance = Appearance1
        Me.trazenineto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.trazenineto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.trazenineto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.trazenineto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.trazenineto.Location = New System.Drawing.Point(248, 184)
        Me.trazenineto.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.trazenineto.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.trazenineto.MinValue = 0
        Me.trazenineto.Name = "trazenineto"
        Me.trazenineto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.trazenineto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.trazenineto.Size = New System.Drawing.Size(100, 22)
        Me.trazenineto.TabIndex = 5
        Me.trazenineto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.trazenineto.Tag = ""
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "V_OD_OBRACUN_RADNIK_TOTALI_PO_MJESECU_ISPLATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MJESECISPLATE", "MJESECISPLATE"), New System.Data.Common.DataColumnMapping("GODINAISPLATE", "GODINAISPLATE"), New System.Data.Common.DataColumnMapping("IDRADNIK", "IDRADNIK"), New System.Data.Common.DataColumnMapping("UKUPNOBRUTO", "UKUPNOBRUTO"), New System.Data.Common.DataColumnMapping("UKUPNOOSNOVICAZADOPRINOS", "UKUPNOOSNOVICAZADOPRINOS"), New System.Data.Common.DataColumnMapping("UKUPNODOPRINOSI", "UKUPNODOPRINOSI"), New System.Data.Common.DataColumnMapping("UKUPNOOO", "UKUPNOOO"), New System.Data.Common.DataColumnMapping("UKUPNOOLAKSICE", "UKUPNOOLAKSICE"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZNOPRIZNATEOLAKSICE", "UKUPNOPOREZNOPRIZNATEOLAKSICE"), New System.Data.Common.DataColumnMapping("POREZNAOSNOVICA", "POREZNAOSNOVICA"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZ", "UKUPNOPOREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPRIREZ", "UKUPNOPRIREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZIPRIREZ", "UKUPNOPOREZIPRIREZ"), New System.Data.Common.DataColumnMapping("NETOPLACA", "NETOPLACA"), New System.Data.Common.DataColumnMapping("UKUPNONETONAKNADE", "UKUPNONETONAKNADE"), New System.Data.Common.DataColumnMapping("NETOPRIMANJA", "NETOPRIMANJA"), New System.Data.Common.DataColumnMapping("UKUPNOOBUSTAVE", "UKUPNOOBUSTAVE"), New System.Data.Common.DataColumnMapping("UKUPNOZAISPLATU", "UKUPNOZAISPLATU")})})
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO V_OD_OBRACUN_RADNIK_TOTALI_PO_MJESECU_ISPLATE(MJESECISPLATE, GODINAI" & _
            "SPLATE, IDRADNIK, UKUPNOBRUTO, UKUPNOOSNOVICAZADOPRINOS, UKUPNODOPRINOSI, UKUPNO" & _
            "OO, UKUPNOOLAKSICE, UKUPNOPOREZNOPRIZNATEOLAKSICE, POREZNAOSNOVICA, UKUPNOPOREZ" & _
            ", UKUPNOPRIREZ, UKUPNOPOREZIPRIREZ, NETOPLACA, UKUPNONETONAKNADE, NETOPRIMANJA," & _
            " UKUPNOOBUSTAVE, UKUPNOZAISPLATU) VALUES (@MJESECISPLATE, @GODINAISPLATE, @IDRAD" & _
            "NIK, @UKUPNOBRUTO, @UKUPNOOSNOVICAZADOPRINOS, @UKUPNODOPRINOSI, @UKUPNOOO, @UKUP" & _
            "NOOLAKSICE, @UKUPNOPOREZNOPRIZNATEOLAKSICE, @POREZNAOSNOVICA, @UKUPNOPOREZ, @UKU" & _
            "PNOPRIREZ, @UKUPNOPOREZIPRIREZ, @NETOPLACA, @UKUPNONETONAKNADE, @NETOPRIMANJA, @" & _
            "UKUPNOOBUSTAVE, @UKUPNOZAISPLATU); SELECT MJESECISPLATE, GODINAISPLATE, IDRADNIK" & _
            ", UKUPNOBRUTO, UKUPNOOSNOVICAZADOPRINOS, UKUPNODOPRINOSI, UKUPNOOO, UKUPNOOLAKSI" & _
            "CE, UKUPNOPOREZNOPRIZNATEOLAKSICE, POREZNAOSNOVICA, UKUPNOPOREZ, UKUPNOPRIREZ, U" & _
            "KUPNOPOREZIPRIREZ, NETOPLACA, UKUPNONETONAKNADE, NETOPRIMANJA, UKUPNOOBUSTAVE, U" & _
            "KUPNOZAISPLATU FROM V_OD_OBRACUN_RADNIK_TOTALI_PO_MJESECU_ISPLATE"
        Me.SqlInsertCommand1.Connection = Me.SqlConnection1
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MJESECISPLATE", System.Data.SqlDbType.NVarChar, 2, "MJESECISPLATE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINAISPLATE", System.Data.SqlDbType.NVarChar, 4, "GODINAISPLATE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOBRUTO", System.Data.SqlDbType.Money, 8, "UKUPNOBRUTO"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOOSNOVICAZADOPRINOS", System.Data.SqlDbType.Money, 8, "UKUPNOOSNOVICAZADOPRINOS"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNODOPRINOSI", System.Data.SqlDbType.Money, 8, "UKUPNODOPRINOSI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOOO", System.Data.SqlDbType.Money, 8, "UKUPNOOO"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOOLAKSICE", System.Data.SqlDbType.Money, 8, "UKUPNOOLAKSICE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOPOREZNOPRIZNATEOLAKSICE", System.Data.SqlDbType.Money, 8, "UKUPNOPOREZNOPRIZNATEOLAKSICE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POREZNAOSNOVICA", System.Data.SqlDbType.Money, 8, "POREZNAOSNOVICA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOPOREZ", System.Data.SqlDbType.Money, 8, "UKUPNOPOREZ"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOPRIREZ", System.Data.SqlDbType.Money, 8, "UKUPNOPRIREZ"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOPOREZIPRIREZ", System.Data.SqlDbType.Money, 8, "UKUPNOPOREZIPRIREZ"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NETOPLACA", System.Data.SqlDbType.Money, 8, "NETOPLACA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNONETONAKNADE", System.Data.SqlDbType.Money, 8, "UKUPNONETONAKNADE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NETOPRIMANJA", System.Data.SqlDbType.Money, 8, "NETOPRIMANJA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOOBUSTAVE", System.Data.SqlDbType.Money, 8, "UKUPNOOBUSTAVE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UKUPNOZAISPLATU", System.Data.SqlDbType.Money, 8, "UKUPNOZAISPLATU"))
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=WORKSTATION;packet size=4096;integrated security=SSPI;data source=dbserver.example" & _
            ";persist security info=False;initial catalog=VGOSGJD"
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT MJESECISPLATE, GODINAISPLATE, IDRADNIK, UKUPNOBRUTO, UKUPNOOSNOVICAZADOP" & _
            "RINOS, UKUPNODOPRINOSI, UKUPNOOO, UKUPNOOLAKSICE, UKUPNOPOREZNOPRIZNATEOLAKSICE" & _
            ", POREZNAOSNOVICA, UKUPNOPOREZ, UKUPNOPRIREZ, UKUPNOPOREZIPRIREZ, NETOPLACA, UKU" & _
            "PNONETONAKNADE, NETOPRIMANJA, UKUPNOOBUSTAVE, UKUPNOZAISPLATU FROM V_OD_OBRACUN_" & _
            "RADNIK_TOTALI_PO_MJESECU_ISPLATE WHERE (MJESECISPLATE = @mjesec) AND (IDRADNIK =" & _
            " @idradnik) AND (GODINAISPLATE = @godina)"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@mjesec", System.Data.SqlDbType.NVarChar, 2, "MJESECISPLATE"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@idradnik", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@godina", System.Data.SqlDbType.NVarChar, 4, "GODINAISPLATE"))
        '
        'prethodnibruto
        '
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.prethodnibruto.Appearance = Appearance2
        Me.prethodnibruto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.prethodnibruto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.prethodnibruto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.prethodnibruto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.prethodnibruto.Location = New System.Drawing.Point(248, 88)
        Me.prethodnibruto.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.prethodnibruto.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.prethodnibruto.MinValue = 0
        Me.prethodnibruto.Name = "prethodnibruto"
        Me.prethodnibruto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.prethodnibruto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.prethodnibruto.Size = New System.Drawing.Size(100, 22)
        Me.prethodnibruto.TabIndex = 1
        Me.prethodnibruto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.prethodnibruto.Tag = ""
        '
        'prethodnineto
        '
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.prethodnineto.Appearance = Appearance3
        Me.prethodnineto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.prethodnineto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.prethodnineto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.prethodnineto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.prethodnineto.Location = New System.Drawing.Point(248, 112)
        Me.prethodnineto.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.prethodnineto.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.prethodnineto.MinValue = 0
        Me.prethodnineto.Name = "prethodnineto"
        Me.prethodnineto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.prethodnineto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.prethodnineto.Size = New System.Drawing.Size(100, 22)
        Me.prethodnineto.TabIndex = 2
        Me.prethodnineto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.prethodnineto.Tag = ""
        '
        'prirez
        '
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.prirez.Appearance = Appearance4
        Me.prirez.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.prirez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.prirez.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.prirez.ForeColor = System.Drawing.Color.MidnightBlue
        Me.prirez.Location = New System.Drawing.Point(248, 160)
        Me.prirez.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.prirez.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.prirez.MinValue = 0
        Me.prirez.Name = "prirez"
        Me.prirez.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.prirez.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.prirez.Size = New System.Drawing.Size(100, 22)
        Me.prirez.TabIndex = 4
        Me.prirez.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.prirez.Tag = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(96, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Prethodni bruto:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(88, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Prethodni neto:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Osnovni osobni odbitak:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(88, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 20)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Stopa prireza:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ooUIzracunu
        '
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ooUIzracunu.Appearance = Appearance5
        Me.ooUIzracunu.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ooUIzracunu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ooUIzracunu.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ooUIzracunu.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ooUIzracunu.Location = New System.Drawing.Point(248, 136)
        Me.ooUIzracunu.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.ooUIzracunu.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.ooUIzracunu.MinValue = 0
        Me.ooUIzracunu.Name = "ooUIzracunu"
        Me.ooUIzracunu.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ooUIzracunu.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ooUIzracunu.Size = New System.Drawing.Size(100, 22)
        Me.ooUIzracunu.TabIndex = 3
        Me.ooUIzracunu.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.ooUIzracunu.Tag = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(96, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Traženi neto:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'izracunatibruto
        '
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.izracunatibruto.Appearance = Appearance6
        Me.izracunatibruto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.izracunatibruto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.izracunatibruto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.izracunatibruto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.izracunatibruto.Location = New System.Drawing.Point(248, 248)
        Me.izracunatibruto.MaskInput = "{LOC}nnnnnnnnnn.nn"
        Me.izracunatibruto.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.izracunatibruto.MinValue = 0
        Me.izracunatibruto.Name = "izracunatibruto"
        Me.izracunatibruto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.izracunatibruto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.izracunatibruto.Size = New System.Drawing.Size(100, 22)
        Me.izracunatibruto.TabIndex = 7
        Me.izracunatibruto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.izracunatibruto.TabStop = False
        Me.izracunatibruto.Tag = ""
        '
        'btnPrikaziPoreznuKarticu
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPrikaziPoreznuKarticu.Appearance = Appearance7
        Me.btnPrikaziPoreznuKarticu.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnPrikaziPoreznuKarticu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.btnPrikaziPoreznuKarticu.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPrikaziPoreznuKarticu.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnPrikaziPoreznuKarticu.Location = New System.Drawing.Point(248, 216)
        Me.btnPrikaziPoreznuKarticu.Name = "btnPrikaziPoreznuKarticu"
        Me.btnPrikaziPoreznuKarticu.ShowFocusRect = False
        Me.btnPrikaziPoreznuKarticu.ShowOutline = False
        Me.btnPrikaziPoreznuKarticu.Size = New System.Drawing.Size(104, 24)
        Me.btnPrikaziPoreznuKarticu.TabIndex = 102
        Me.btnPrikaziPoreznuKarticu.Text = "Izračunaj"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(568, 23)
        Me.Label7.TabIndex = 103
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(568, 23)
        Me.Label8.TabIndex = 104
        '
        'frmNetoUBruto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 286)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnPrikaziPoreznuKarticu)
        Me.Controls.Add(Me.izracunatibruto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ooUIzracunu)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.prirez)
        Me.Controls.Add(Me.prethodnineto)
        Me.Controls.Add(Me.prethodnibruto)
        Me.Controls.Add(Me.trazenineto)
        Me.Name = "frmNetoUBruto"
        Me.Text = "Izračun neto u bruto"
        CType(Me.trazenineto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prethodnibruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prethodnineto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prirez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ooUIzracunu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.izracunatibruto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
