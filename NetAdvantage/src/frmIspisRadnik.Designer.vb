Partial Class frmIspisRadnik
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIspisRadnik))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ispisi")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zatvori")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ispisi")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zatvori")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EmbeddableEditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim IDRADNIK1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim PREZIME1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim IME1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim JMBG1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EmbeddableEditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim IDRADNIK As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim PREZIME As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim IME As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim JMBG As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.da = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection2 = New System.Data.SqlClient.SqlConnection
        Me.DsIspisRadnik1 = New dsIspisRadnik
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ucboDoRadnika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.DsRadnikOsnovniPodaci1 = New dsRadnikOsnovniPodaci
        Me.lblDoRadnika = New Infragistics.Win.Misc.UltraLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblOdRadnika = New Infragistics.Win.Misc.UltraLabel
        Me.ucboOdRadnika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.DATUMOBRACUNASTAZA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkPotpisna = New System.Windows.Forms.CheckBox
        Me.chkNeaktivni = New System.Windows.Forms.CheckBox
        Me.chkAktivni = New System.Windows.Forms.CheckBox
        Me.chkPrezime = New System.Windows.Forms.CheckBox
        Me.daPrezime = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlCommand2 = New System.Data.SqlClient.SqlCommand
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsIspisRadnik1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ucboDoRadnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRadnikOsnovniPodaci1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboOdRadnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Fuchsia
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me
        Me.UltraToolbarsManager2.LockToolbars = True
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        ButtonTool3.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool3.SharedProps.Caption = "F4 - Ispiši"
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        ButtonTool4.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool4.SharedProps.Caption = "Esc - &Zatvori"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        '
        '_Form_Toolbars_Dock_Area_Top
        '
        Me._Form_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Top.Name = "_Form_Toolbars_Dock_Area_Top"
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(580, 25)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 192)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(580, 0)
        Me._Form_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Form_Toolbars_Dock_Area_Left
        '
        Me._Form_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Form_Toolbars_Dock_Area_Left.Name = "_Form_Toolbars_Dock_Area_Left"
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 167)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(580, 25)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 167)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'da
        '
        Me.da.InsertCommand = Me.SqlInsertCommand1
        Me.da.SelectCommand = Me.SqlSelectCommand1
        Me.da.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "V_OD_MATICNI_PODACI_RADNIKA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDRADNIK", "IDRADNIK"), New System.Data.Common.DataColumnMapping("PREZIME", "PREZIME"), New System.Data.Common.DataColumnMapping("IME", "IME"), New System.Data.Common.DataColumnMapping("OPCINARADAIDOPCINE", "OPCINARADAIDOPCINE"), New System.Data.Common.DataColumnMapping("OPCINASTANOVANJAIDOPCINE", "OPCINASTANOVANJAIDOPCINE"), New System.Data.Common.DataColumnMapping("NAZIVBANKE1", "NAZIVBANKE1"), New System.Data.Common.DataColumnMapping("TEKUCI", "TEKUCI"), New System.Data.Common.DataColumnMapping("FAKTOROSOBNOGODBITKASUMARNO", "FAKTOROSOBNOGODBITKASUMARNO"), New System.Data.Common.DataColumnMapping("TJEDNIFONDSATI", "TJEDNIFONDSATI"), New System.Data.Common.DataColumnMapping("KOEFICIJENT", "KOEFICIJENT"), New System.Data.Common.DataColumnMapping("GODINESTAZA", "GODINESTAZA"), New System.Data.Common.DataColumnMapping("MJESECISTAZA", "MJESECISTAZA"), New System.Data.Common.DataColumnMapping("DANISTAZA", "DANISTAZA"), New System.Data.Common.DataColumnMapping("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"), New System.Data.Common.DataColumnMapping("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"), New System.Data.Common.DataColumnMapping("NAZIVSKUPPOREZAIDOPRINOSA", "NAZIVSKUPPOREZAIDOPRINOSA"), New System.Data.Common.DataColumnMapping("JMBG", "JMBG"), New System.Data.Common.DataColumnMapping("POSTOTAKOSLOBODJENJAODPOREZA", "POSTOTAKOSLOBODJENJAODPOREZA"), New System.Data.Common.DataColumnMapping("TJEDNIFONDSATISTAZ", "TJEDNIFONDSATISTAZ"), New System.Data.Common.DataColumnMapping("BROJPRIZNATIHMJESECI", "BROJPRIZNATIHMJESECI"), New System.Data.Common.DataColumnMapping("AKTIVAN", "AKTIVAN"), New System.Data.Common.DataColumnMapping("ZBIRNINETO", "ZBIRNINETO")})})
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO V_OD_MATICNI_PODACI_RADNIKA(IDRADNIK, PREZIME, IME, OPCINARADAIDOPCIN" & _
        "E, OPCINASTANOVANJAIDOPCINE, NAZIVBANKE1, TEKUCI, FAKTOROSOBNOGODBITKASUMARNO, T" & _
        "JEDNIFONDSATI, KOEFICIJENT, GODINESTAZA, MJESECISTAZA, DANISTAZA, DATUMZADNJEGZA" & _
        "POSLENJAPROMJENEFONDASATI, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, NAZIVSKUP" & _
        "POREZAIDOPRINOSA, JMBG, POSTOTAKOSLOBODJENJAODPOREZA, TJEDNIFONDSATISTAZ, BROJPR" & _
        "IZNATIHMJESECI, AKTIVAN, ZBIRNINETO) VALUES (@IDRADNIK, @PREZIME, @IME, @OPCINAR" & _
        "ADAIDOPCINE, @OPCINASTANOVANJAIDOPCINE, @NAZIVBANKE1, @TEKUCI, @FAKTOROSOBNOGODB" & _
        "ITKASUMARNO, @TJEDNIFONDSATI, @KOEFICIJENT, @GODINESTAZA, @MJESECISTAZA, @DANIST" & _
        "AZA, @DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, @RADNIKPOREZIDOPRINOSIDSKUPPOREZA" & _
        "IDOPRINOSA, @NAZIVSKUPPOREZAIDOPRINOSA, @JMBG, @POSTOTAKOSLOBODJENJAODPOREZA, @T" & _
        "JEDNIFONDSATISTAZ, @BROJPRIZNATIHMJESECI, @AKTIVAN, @ZBIRNINETO); SELECT IDRADNI" & _
        "K, PREZIME, IME, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, NAZIVBANKE1, TEKU" & _
        "CI, FAKTOROSOBNOGODBITKASUMARNO, TJEDNIFONDSATI, KOEFICIJENT, GODINESTAZA, MJESEC" & _
        "ISTAZA, DANISTAZA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, RADNIKPOREZIDOPRINOS" & _
        "IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA, JMBG, POSTOTAKOSLOBODJENJAODP" & _
        "OREZA, TJEDNIFONDSATISTAZ, BROJPRIZNATIHMJESECI, AKTIVAN, ZBIRNINETO FROM V_OD_M" & _
        "ATICNI_PODACI_RADNIKA ORDER BY IDRADNIK"
        Me.SqlInsertCommand1.Connection = Me.SqlConnection1
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PREZIME", System.Data.SqlDbType.NVarChar, 100, "PREZIME"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IME", System.Data.SqlDbType.NVarChar, 50, "IME"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", System.Data.SqlDbType.NVarChar, 4, "OPCINARADAIDOPCINE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", System.Data.SqlDbType.NVarChar, 4, "OPCINASTANOVANJAIDOPCINE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVBANKE1", System.Data.SqlDbType.NVarChar, 20, "NAZIVBANKE1"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TEKUCI", System.Data.SqlDbType.NVarChar, 10, "TEKUCI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@FAKTOROSOBNOGODBITKASUMARNO", System.Data.SqlDbType.[Money], 8, "FAKTOROSOBNOGODBITKASUMARNO"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TJEDNIFONDSATI", System.Data.SqlDbType.[Money], 4, "TJEDNIFONDSATI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KOEFICIJENT", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(17, Byte), CType(10, Byte), "KOEFICIJENT", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINESTAZA", System.Data.SqlDbType.SmallInt, 2, "GODINESTAZA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MJESECISTAZA", System.Data.SqlDbType.SmallInt, 2, "MJESECISTAZA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DANISTAZA", System.Data.SqlDbType.SmallInt, 2, "DANISTAZA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", System.Data.SqlDbType.[DateTime], 8, "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", System.Data.SqlDbType.Int, 4, "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVSKUPPOREZAIDOPRINOSA", System.Data.SqlDbType.NVarChar, 100, "NAZIVSKUPPOREZAIDOPRINOSA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@JMBG", System.Data.SqlDbType.NVarChar, 13, "JMBG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POSTOTAKOSLOBODJENJAODPOREZA", System.Data.SqlDbType.[Money], 4, "POSTOTAKOSLOBODJENJAODPOREZA"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TJEDNIFONDSATISTAZ", System.Data.SqlDbType.[Money], 4, "TJEDNIFONDSATISTAZ"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJPRIZNATIHMJESECI", System.Data.SqlDbType.SmallInt, 2, "BROJPRIZNATIHMJESECI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AKTIVAN", System.Data.SqlDbType.Bit, 1, "AKTIVAN"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZBIRNINETO", System.Data.SqlDbType.Bit, 1, "ZBIRNINETO"))
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=devpc.example;packet size=4096;integrated security=SSPI;data source=devpc.example;" & _
        "persist security info=False;initial catalog=VGOD_DEMO"
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT IDRADNIK, PREZIME, IME, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, NAZI" & _
        "VBANKE1, TEKUCI, FAKTOROSOBNOGODBITKASUMARNO, TJEDNIFONDSATI, KOEFICIJENT, GODIN" & _
        "ESTAZA, MJESECISTAZA, DANISTAZA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, RADNIK" & _
        "POREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA, JMBG, POSTOTAKO" & _
        "SLOBODJENJAODPOREZA, TJEDNIFONDSATISTAZ, BROJPRIZNATIHMJESECI, AKTIVAN, ZBIRNINE" & _
        "TO FROM V_OD_MATICNI_PODACI_RADNIKA WHERE (IDRADNIK >= @odradnika) AND (IDRADNIK" & _
        " <= @doradnika) AND (AKTIVAN = @aktivan) OR (IDRADNIK >= @odradnika) AND (AKTIVA" & _
        "N = @aktivan) AND (@doradnika IS NULL) OR (IDRADNIK <= @doradnika) AND (AKTIVAN " & _
        "= @aktivan) AND (@odradnika IS NULL) OR (AKTIVAN = @aktivan) AND (@doradnika IS " & _
        "NULL) AND (@odradnika IS NULL) OR (IDRADNIK >= @odradnika) AND (IDRADNIK <= @dor" & _
        "adnika) AND (@aktivan IS NULL) OR (IDRADNIK >= @odradnika) AND (@doradnika IS NU" & _
        "LL) AND (@aktivan IS NULL) OR (IDRADNIK <= @doradnika) AND (@odradnika IS NULL) " & _
        "AND (@aktivan IS NULL) OR (@doradnika IS NULL) AND (@odradnika IS NULL) AND (@ak" & _
        "tivan IS NULL) ORDER BY IDRADNIK"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@odradnika", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@doradnika", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@aktivan", System.Data.SqlDbType.Bit, 1, "AKTIVAN"))
        '
        'SqlConnection2
        '
        Me.SqlConnection2.ConnectionString = "workstation id=buildpc.example;packet size=4096;integrated security=SSPI;data source=buildpc.example" & _
        ";persist security info=False;initial catalog=VGOD_RAZVOJ"
        '
        'DsIspisRadnik1
        '
        Me.DsIspisRadnik1.DataSetName = "dsIspisRadnik"
        Me.DsIspisRadnik1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ucboDoRadnika)
        Me.GroupBox1.Controls.Add(Me.lblDoRadnika)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblOdRadnika)
        Me.GroupBox1.Controls.Add(Me.ucboOdRadnika)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(574, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Radnici"
        '
        'ucboDoRadnika
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.ucboDoRadnika.ButtonAppearance = Appearance3
        Appearance4.TextHAlignAsString = "Center"
        EmbeddableEditorButton4.Appearance = Appearance4
        EmbeddableEditorButton4.Text = "..."
        Me.ucboDoRadnika.ButtonsRight.Add(EmbeddableEditorButton4)
        Me.ucboDoRadnika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboDoRadnika.DataMember = "RADNIK"
        Me.ucboDoRadnika.DataSource = Me.DsRadnikOsnovniPodaci1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboDoRadnika.DisplayLayout.Appearance = Appearance5
        IDRADNIK1.Header.Caption = "Šifra radnika"
        IDRADNIK1.Header.VisiblePosition = 0
        IDRADNIK1.RowLayoutColumnInfo.OriginX = 0
        IDRADNIK1.RowLayoutColumnInfo.OriginY = 0
        IDRADNIK1.RowLayoutColumnInfo.SpanX = 2
        IDRADNIK1.RowLayoutColumnInfo.SpanY = 2
        IDRADNIK1.Width = 60
        PREZIME1.Header.Caption = "Prezime"
        PREZIME1.Header.VisiblePosition = 1
        PREZIME1.RowLayoutColumnInfo.OriginX = 2
        PREZIME1.RowLayoutColumnInfo.OriginY = 0
        PREZIME1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
        PREZIME1.RowLayoutColumnInfo.SpanX = 3
        PREZIME1.RowLayoutColumnInfo.SpanY = 2
        PREZIME1.Width = 150
        IME1.Header.Caption = "Ime"
        IME1.Header.VisiblePosition = 2
        IME1.RowLayoutColumnInfo.OriginX = 5
        IME1.RowLayoutColumnInfo.OriginY = 0
        IME1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 0)
        IME1.RowLayoutColumnInfo.SpanX = 3
        IME1.RowLayoutColumnInfo.SpanY = 2
        IME1.Width = 150
        JMBG1.Header.VisiblePosition = 3
        JMBG1.Hidden = True
        JMBG1.RowLayoutColumnInfo.OriginX = 8
        JMBG1.RowLayoutColumnInfo.OriginY = 0
        JMBG1.RowLayoutColumnInfo.SpanX = 2
        JMBG1.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand2.Columns.AddRange(New Object() {IDRADNIK1, PREZIME1, IME1, JMBG1})
        Me.ucboDoRadnika.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucboDoRadnika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboDoRadnika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.ucboDoRadnika.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboDoRadnika.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboDoRadnika.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboDoRadnika.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.ucboDoRadnika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.[Dotted]
        Me.ucboDoRadnika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.[Dotted]
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboDoRadnika.DisplayLayout.Override.CellAppearance = Appearance12
        Me.ucboDoRadnika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboDoRadnika.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlignAsString = "Left"
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.ucboDoRadnika.DisplayLayout.Override.RowAppearance = Appearance15
        Me.ucboDoRadnika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboDoRadnika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.ucboDoRadnika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboDoRadnika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboDoRadnika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboDoRadnika.DisplayMember = "IDRADNIK"
        Me.ucboDoRadnika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.ucboDoRadnika.DropDownWidth = 400
        Me.ucboDoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ucboDoRadnika.Location = New System.Drawing.Point(72, 40)
        Me.ucboDoRadnika.MaxDropDownItems = 20
        Me.ucboDoRadnika.Name = "ucboDoRadnika"
        Me.ucboDoRadnika.Size = New System.Drawing.Size(102, 22)
        Me.ucboDoRadnika.TabIndex = 6
        Me.ucboDoRadnika.ValueMember = "IDRADNIK"
        '
        'DsRadnikOsnovniPodaci1
        '
        Me.DsRadnikOsnovniPodaci1.DataSetName = "dsRadnikOsnovniPodaci"
        Me.DsRadnikOsnovniPodaci1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'lblDoRadnika
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblDoRadnika.Appearance = Appearance17
        Me.lblDoRadnika.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblDoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDoRadnika.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDoRadnika.Location = New System.Drawing.Point(180, 40)
        Me.lblDoRadnika.Name = "lblDoRadnika"
        Me.lblDoRadnika.Size = New System.Drawing.Size(288, 22)
        Me.lblDoRadnika.TabIndex = 5
        Me.lblDoRadnika.Tag = "NAZIVELEMENT"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Do radnika:"
        '
        'lblOdRadnika
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblOdRadnika.Appearance = Appearance18
        Me.lblOdRadnika.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblOdRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblOdRadnika.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOdRadnika.Location = New System.Drawing.Point(180, 14)
        Me.lblOdRadnika.Name = "lblOdRadnika"
        Me.lblOdRadnika.Size = New System.Drawing.Size(288, 22)
        Me.lblOdRadnika.TabIndex = 2
        Me.lblOdRadnika.Tag = "NAZIVELEMENT"
        '
        'ucboOdRadnika
        '
        Appearance19.TextHAlignAsString = "Center"
        Me.ucboOdRadnika.ButtonAppearance = Appearance19
        Appearance20.TextHAlignAsString = "Center"
        EmbeddableEditorButton3.Appearance = Appearance20
        EmbeddableEditorButton3.Text = "..."
        Me.ucboOdRadnika.ButtonsRight.Add(EmbeddableEditorButton3)
        Me.ucboOdRadnika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboOdRadnika.DataMember = "RADNIK"
        Me.ucboOdRadnika.DataSource = Me.DsRadnikOsnovniPodaci1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboOdRadnika.DisplayLayout.Appearance = Appearance21
        IDRADNIK.Header.Caption = "Šifra radnika"
        IDRADNIK.Header.VisiblePosition = 0
        IDRADNIK.RowLayoutColumnInfo.OriginX = 0
        IDRADNIK.RowLayoutColumnInfo.OriginY = 0
        IDRADNIK.RowLayoutColumnInfo.SpanX = 2
        IDRADNIK.RowLayoutColumnInfo.SpanY = 2
        IDRADNIK.Width = 60
        PREZIME.Header.Caption = "Prezime"
        PREZIME.Header.VisiblePosition = 1
        PREZIME.RowLayoutColumnInfo.OriginX = 2
        PREZIME.RowLayoutColumnInfo.OriginY = 0
        PREZIME.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
        PREZIME.RowLayoutColumnInfo.SpanX = 3
        PREZIME.RowLayoutColumnInfo.SpanY = 2
        PREZIME.Width = 150
        IME.Header.Caption = "Ime"
        IME.Header.VisiblePosition = 2
        IME.RowLayoutColumnInfo.OriginX = 5
        IME.RowLayoutColumnInfo.OriginY = 0
        IME.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 0)
        IME.RowLayoutColumnInfo.SpanX = 3
        IME.RowLayoutColumnInfo.SpanY = 2
        IME.Width = 150
        JMBG.Header.VisiblePosition = 3
        JMBG.Hidden = True
        JMBG.RowLayoutColumnInfo.OriginX = 8
        JMBG.RowLayoutColumnInfo.OriginY = 0
        JMBG.RowLayoutColumnInfo.SpanX = 2
        JMBG.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {IDRADNIK, PREZIME, IME, JMBG})
        Me.ucboOdRadnika.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboOdRadnika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboOdRadnika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.ucboOdRadnika.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboOdRadnika.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboOdRadnika.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboOdRadnika.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.ucboOdRadnika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.[Dotted]
        Me.ucboOdRadnika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.[Dotted]
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboOdRadnika.DisplayLayout.Override.CellAppearance = Appearance28
        Me.ucboOdRadnika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboOdRadnika.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance30.TextHAlignAsString = "Left"
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderAppearance = Appearance30
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.ucboOdRadnika.DisplayLayout.Override.RowAppearance = Appearance31
        Me.ucboOdRadnika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboOdRadnika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.ucboOdRadnika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboOdRadnika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboOdRadnika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboOdRadnika.DisplayMember = "IDRADNIK"
        Me.ucboOdRadnika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.ucboOdRadnika.DropDownWidth = 400
        Me.ucboOdRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ucboOdRadnika.Location = New System.Drawing.Point(72, 14)
        Me.ucboOdRadnika.MaxDropDownItems = 20
        Me.ucboOdRadnika.Name = "ucboOdRadnika"
        Me.ucboOdRadnika.Size = New System.Drawing.Size(102, 22)
        Me.ucboOdRadnika.TabIndex = 1
        Me.ucboOdRadnika.ValueMember = "IDRADNIK"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Od radnika:"
        '
        'DATUMOBRACUNASTAZA
        '
        Me.DATUMOBRACUNASTAZA.DateTime = New Date(2006, 11, 1, 0, 0, 0, 0)
        Me.DATUMOBRACUNASTAZA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.DATUMOBRACUNASTAZA.Location = New System.Drawing.Point(136, 16)
        Me.DATUMOBRACUNASTAZA.Name = "DATUMOBRACUNASTAZA"
        Me.DATUMOBRACUNASTAZA.Nullable = False
        Me.DATUMOBRACUNASTAZA.PromptChar = " "c
        Me.DATUMOBRACUNASTAZA.Size = New System.Drawing.Size(90, 21)
        Me.DATUMOBRACUNASTAZA.TabIndex = 22
        Me.DATUMOBRACUNASTAZA.Value = New Date(2006, 11, 1, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 20)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Datum obračuna staža:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DATUMOBRACUNASTAZA)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 98)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(574, 42)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Staž"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkPotpisna)
        Me.GroupBox3.Controls.Add(Me.chkNeaktivni)
        Me.GroupBox3.Controls.Add(Me.chkAktivni)
        Me.GroupBox3.Controls.Add(Me.chkPrezime)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 142)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(574, 46)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Aktivnost radnika (radi ili ne radi)"
        '
        'chkPotpisna
        '
        Me.chkPotpisna.Location = New System.Drawing.Point(318, 18)
        Me.chkPotpisna.Name = "chkPotpisna"
        Me.chkPotpisna.Size = New System.Drawing.Size(90, 24)
        Me.chkPotpisna.TabIndex = 2
        Me.chkPotpisna.Text = "potpisna lista"
        '
        'chkNeaktivni
        '
        Me.chkNeaktivni.Location = New System.Drawing.Point(156, 18)
        Me.chkNeaktivni.Name = "chkNeaktivni"
        Me.chkNeaktivni.Size = New System.Drawing.Size(156, 24)
        Me.chkNeaktivni.TabIndex = 1
        Me.chkNeaktivni.Text = "uključi neaktivne radnike"
        '
        'chkAktivni
        '
        Me.chkAktivni.Checked = True
        Me.chkAktivni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktivni.Location = New System.Drawing.Point(8, 18)
        Me.chkAktivni.Name = "chkAktivni"
        Me.chkAktivni.Size = New System.Drawing.Size(142, 24)
        Me.chkAktivni.TabIndex = 0
        Me.chkAktivni.Text = "uključi aktivne radnike"
        '
        'chkPrezime
        '
        Me.chkPrezime.Location = New System.Drawing.Point(412, 18)
        Me.chkPrezime.Name = "chkPrezime"
        Me.chkPrezime.Size = New System.Drawing.Size(154, 24)
        Me.chkPrezime.TabIndex = 7
        Me.chkPrezime.Text = "sort radnika po abecedi"
        '
        'daPrezime
        '
        Me.daPrezime.InsertCommand = Me.SqlCommand1
        Me.daPrezime.SelectCommand = Me.SqlCommand2
        Me.daPrezime.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "V_OD_MATICNI_PODACI_RADNIKA", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDRADNIK", "IDRADNIK"), New System.Data.Common.DataColumnMapping("PREZIME", "PREZIME"), New System.Data.Common.DataColumnMapping("IME", "IME"), New System.Data.Common.DataColumnMapping("OPCINARADAIDOPCINE", "OPCINARADAIDOPCINE"), New System.Data.Common.DataColumnMapping("OPCINASTANOVANJAIDOPCINE", "OPCINASTANOVANJAIDOPCINE"), New System.Data.Common.DataColumnMapping("NAZIVBANKE1", "NAZIVBANKE1"), New System.Data.Common.DataColumnMapping("TEKUCI", "TEKUCI"), New System.Data.Common.DataColumnMapping("FAKTOROSOBNOGODBITKASUMARNO", "FAKTOROSOBNOGODBITKASUMARNO"), New System.Data.Common.DataColumnMapping("TJEDNIFONDSATI", "TJEDNIFONDSATI"), New System.Data.Common.DataColumnMapping("KOEFICIJENT", "KOEFICIJENT"), New System.Data.Common.DataColumnMapping("GODINESTAZA", "GODINESTAZA"), New System.Data.Common.DataColumnMapping("MJESECISTAZA", "MJESECISTAZA"), New System.Data.Common.DataColumnMapping("DANISTAZA", "DANISTAZA"), New System.Data.Common.DataColumnMapping("DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"), New System.Data.Common.DataColumnMapping("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"), New System.Data.Common.DataColumnMapping("NAZIVSKUPPOREZAIDOPRINOSA", "NAZIVSKUPPOREZAIDOPRINOSA"), New System.Data.Common.DataColumnMapping("JMBG", "JMBG"), New System.Data.Common.DataColumnMapping("POSTOTAKOSLOBODJENJAODPOREZA", "POSTOTAKOSLOBODJENJAODPOREZA"), New System.Data.Common.DataColumnMapping("TJEDNIFONDSATISTAZ", "TJEDNIFONDSATISTAZ"), New System.Data.Common.DataColumnMapping("BROJPRIZNATIHMJESECI", "BROJPRIZNATIHMJESECI"), New System.Data.Common.DataColumnMapping("AKTIVAN", "AKTIVAN"), New System.Data.Common.DataColumnMapping("ZBIRNINETO", "ZBIRNINETO")})})
        '
        'SqlCommand1
        '
        Me.SqlCommand1.CommandText = "INSERT INTO V_OD_MATICNI_PODACI_RADNIKA(IDRADNIK, PREZIME, IME, OPCINARADAIDOPCIN" & _
        "E, OPCINASTANOVANJAIDOPCINE, NAZIVBANKE1, TEKUCI, FAKTOROSOBNOGODBITKASUMARNO, T" & _
        "JEDNIFONDSATI, KOEFICIJENT, GODINESTAZA, MJESECISTAZA, DANISTAZA, DATUMZADNJEGZA" & _
        "POSLENJAPROMJENEFONDASATI, RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, NAZIVSKUP" & _
        "POREZAIDOPRINOSA, JMBG, POSTOTAKOSLOBODJENJAODPOREZA, TJEDNIFONDSATISTAZ, BROJPR" & _
        "IZNATIHMJESECI, AKTIVAN, ZBIRNINETO) VALUES (@IDRADNIK, @PREZIME, @IME, @OPCINAR" & _
        "ADAIDOPCINE, @OPCINASTANOVANJAIDOPCINE, @NAZIVBANKE1, @TEKUCI, @FAKTOROSOBNOGODB" & _
        "ITKASUMARNO, @TJEDNIFONDSATI, @KOEFICIJENT, @GODINESTAZA, @MJESECISTAZA, @DANIST" & _
        "AZA, @DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, @RADNIKPOREZIDOPRINOSIDSKUPPOREZA" & _
        "IDOPRINOSA, @NAZIVSKUPPOREZAIDOPRINOSA, @JMBG, @POSTOTAKOSLOBODJENJAODPOREZA, @T" & _
        "JEDNIFONDSATISTAZ, @BROJPRIZNATIHMJESECI, @AKTIVAN, @ZBIRNINETO); SELECT IDRADNI" & _
        "K, PREZIME, IME, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, NAZIVBANKE1, TEKU" & _
        "CI, FAKTOROSOBNOGODBITKASUMARNO, TJEDNIFONDSATI, KOEFICIJENT, GODINESTAZA, MJESEC" & _
        "ISTAZA, DANISTAZA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, RADNIKPOREZIDOPRINOS" & _
        "IDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA, JMBG, POSTOTAKOSLOBODJENJAODP" & _
        "OREZA, TJEDNIFONDSATISTAZ, BROJPRIZNATIHMJESECI, AKTIVAN, ZBIRNINETO FROM V_OD_M" & _
        "ATICNI_PODACI_RADNIKA ORDER BY IDRADNIK"
        Me.SqlCommand1.Connection = Me.SqlConnection1
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@PREZIME", System.Data.SqlDbType.NVarChar, 100, "PREZIME"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IME", System.Data.SqlDbType.NVarChar, 50, "IME"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINARADAIDOPCINE", System.Data.SqlDbType.NVarChar, 4, "OPCINARADAIDOPCINE"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@OPCINASTANOVANJAIDOPCINE", System.Data.SqlDbType.NVarChar, 4, "OPCINASTANOVANJAIDOPCINE"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVBANKE1", System.Data.SqlDbType.NVarChar, 20, "NAZIVBANKE1"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TEKUCI", System.Data.SqlDbType.NVarChar, 10, "TEKUCI"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@FAKTOROSOBNOGODBITKASUMARNO", System.Data.SqlDbType.[Money], 8, "FAKTOROSOBNOGODBITKASUMARNO"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TJEDNIFONDSATI", System.Data.SqlDbType.[Money], 4, "TJEDNIFONDSATI"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KOEFICIJENT", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, False, CType(17, Byte), CType(10, Byte), "KOEFICIJENT", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINESTAZA", System.Data.SqlDbType.SmallInt, 2, "GODINESTAZA"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MJESECISTAZA", System.Data.SqlDbType.SmallInt, 2, "MJESECISTAZA"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DANISTAZA", System.Data.SqlDbType.SmallInt, 2, "DANISTAZA"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI", System.Data.SqlDbType.[DateTime], 8, "DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", System.Data.SqlDbType.Int, 4, "RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NAZIVSKUPPOREZAIDOPRINOSA", System.Data.SqlDbType.NVarChar, 100, "NAZIVSKUPPOREZAIDOPRINOSA"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@JMBG", System.Data.SqlDbType.NVarChar, 13, "JMBG"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POSTOTAKOSLOBODJENJAODPOREZA", System.Data.SqlDbType.[Money], 4, "POSTOTAKOSLOBODJENJAODPOREZA"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TJEDNIFONDSATISTAZ", System.Data.SqlDbType.[Money], 4, "TJEDNIFONDSATISTAZ"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BROJPRIZNATIHMJESECI", System.Data.SqlDbType.SmallInt, 2, "BROJPRIZNATIHMJESECI"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@AKTIVAN", System.Data.SqlDbType.Bit, 1, "AKTIVAN"))
        Me.SqlCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZBIRNINETO", System.Data.SqlDbType.Bit, 1, "ZBIRNINETO"))
        '
        'SqlCommand2
        '
        Me.SqlCommand2.CommandText = "SELECT IDRADNIK, PREZIME, IME, OPCINARADAIDOPCINE, OPCINASTANOVANJAIDOPCINE, NAZI" & _
        "VBANKE1, TEKUCI, FAKTOROSOBNOGODBITKASUMARNO, TJEDNIFONDSATI, KOEFICIJENT, GODIN" & _
        "ESTAZA, MJESECISTAZA, DANISTAZA, DATUMZADNJEGZAPOSLENJAPROMJENEFONDASATI, RADNIK" & _
        "POREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA, NAZIVSKUPPOREZAIDOPRINOSA, JMBG, POSTOTAKO" & _
        "SLOBODJENJAODPOREZA, TJEDNIFONDSATISTAZ, BROJPRIZNATIHMJESECI, AKTIVAN, ZBIRNINE" & _
        "TO FROM V_OD_MATICNI_PODACI_RADNIKA WHERE (IDRADNIK >= @odradnika) AND (IDRADNIK" & _
        " <= @doradnika) AND (AKTIVAN = @aktivan) OR (IDRADNIK >= @odradnika) AND (AKTIVA" & _
        "N = @aktivan) AND (@doradnika IS NULL) OR (IDRADNIK <= @doradnika) AND (AKTIVAN " & _
        "= @aktivan) AND (@odradnika IS NULL) OR (AKTIVAN = @aktivan) AND (@doradnika IS " & _
        "NULL) AND (@odradnika IS NULL) OR (IDRADNIK >= @odradnika) AND (IDRADNIK <= @dor" & _
        "adnika) AND (@aktivan IS NULL) OR (IDRADNIK >= @odradnika) AND (@doradnika IS NU" & _
        "LL) AND (@aktivan IS NULL) OR (IDRADNIK <= @doradnika) AND (@odradnika IS NULL) " & _
        "AND (@aktivan IS NULL) OR (@doradnika IS NULL) AND (@odradnika IS NULL) AND (@ak" & _
        "tivan IS NULL) ORDER BY PREZIME, IME"
        Me.SqlCommand2.Connection = Me.SqlConnection1
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@odradnika", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@doradnika", System.Data.SqlDbType.Int, 4, "IDRADNIK"))
        Me.SqlCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@aktivan", System.Data.SqlDbType.Bit, 1, "AKTIVAN"))
        '
        'frmIspisRadnik
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(580, 192)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIspisRadnik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Radnici - ispis"
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsIspisRadnik1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ucboDoRadnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRadnikOsnovniPodaci1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboOdRadnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DsIspisRadnik1 As dsIspisRadnik
    Friend WithEvents da As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Protected WithEvents lblDoRadnika As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Protected WithEvents lblOdRadnika As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucboOdRadnika As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DATUMOBRACUNASTAZA As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAktivni As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeaktivni As System.Windows.Forms.CheckBox
    Friend WithEvents ucboDoRadnika As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SqlConnection2 As System.Data.SqlClient.SqlConnection
    Friend WithEvents DsRadnikOsnovniPodaci1 As dsRadnikOsnovniPodaci
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents chkPotpisna As System.Windows.Forms.CheckBox
    Friend WithEvents daPrezime As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents chkPrezime As System.Windows.Forms.CheckBox

End Class
