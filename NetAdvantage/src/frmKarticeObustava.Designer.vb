Option Strict Off
Option Explicit On
Partial Class frmKarticeObustava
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ObustavaDataSet1 As ZalbeNex.OBUSTAVADataSet
    Friend WithEvents S_OD_KARTICA_OBUSTAVA As System.Data.SqlClient.SqlCommand
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ucboDoRadnika As Infragistics.Win.UltraWinGrid.UltraCombo
    Protected WithEvents lblDoRadnika As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Protected WithEvents lblOdRadnika As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucboOdRadnika As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKarticeObustava))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ispisi")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zatvori")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ispisi")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zatvori")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.S_OD_KARTICA_OBUSTAVA = New System.Data.SqlClient.SqlCommand
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblDoRadnika = New Infragistics.Win.Misc.UltraLabel
        Me.lblOdRadnika = New Infragistics.Win.Misc.UltraLabel
        Me.ucboDoRadnika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.DsRadnikOsnovniPodaci1 = New dsRadnikOsnovniPodaci
        Me.Label2 = New System.Windows.Forms.Label
        Me.ucboOdRadnika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.DsKarticeObustava1 = New dsKarticeObustava
        Me.GroupBox1.SuspendLayout()
        CType(Me.ucboDoRadnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRadnikOsnovniPodaci1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboOdRadnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsKarticeObustava1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'S_OD_KARTICA_OBUSTAVA
        '
        Me.S_OD_KARTICA_OBUSTAVA.CommandText = "dbo.[S_OD_KARTICA_OBUSTAVA]"
        Me.S_OD_KARTICA_OBUSTAVA.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_KARTICA_OBUSTAVA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.S_OD_KARTICA_OBUSTAVA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@odradnika", System.Data.SqlDbType.Int))
        Me.S_OD_KARTICA_OBUSTAVA.Parameters.Add(New System.Data.SqlClient.SqlParameter("@doradnika", System.Data.SqlDbType.Int))
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDoRadnika)
        Me.GroupBox1.Controls.Add(Me.lblOdRadnika)
        Me.GroupBox1.Controls.Add(Me.ucboDoRadnika)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ucboOdRadnika)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(476, 68)
        Me.GroupBox1.TabIndex = 195
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Radnici"
        '
        'lblDoRadnika
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDoRadnika.Appearance = Appearance1
        Me.lblDoRadnika.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblDoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDoRadnika.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDoRadnika.Location = New System.Drawing.Point(180, 40)
        Me.lblDoRadnika.Name = "lblDoRadnika"
        Me.lblDoRadnika.Size = New System.Drawing.Size(288, 22)
        Me.lblDoRadnika.TabIndex = 5
        Me.lblDoRadnika.Tag = "NAZIVELEMENT"
        '
        'lblOdRadnika
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblOdRadnika.Appearance = Appearance21
        Me.lblOdRadnika.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblOdRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblOdRadnika.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOdRadnika.Location = New System.Drawing.Point(180, 14)
        Me.lblOdRadnika.Name = "lblOdRadnika"
        Me.lblOdRadnika.Size = New System.Drawing.Size(288, 22)
        Me.lblOdRadnika.TabIndex = 2
        Me.lblOdRadnika.Tag = "NAZIVELEMENT"
        '
        'ucboDoRadnika
        '
        Appearance2.TextHAlignAsString = "Center"
        Me.ucboDoRadnika.ButtonAppearance = Appearance2
        Appearance3.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance3
        EditorButton1.Text = "..."
        Me.ucboDoRadnika.ButtonsRight.Add(EditorButton1)
        Me.ucboDoRadnika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboDoRadnika.DataMember = "RADNIK"
        Me.ucboDoRadnika.DataSource = Me.DsRadnikOsnovniPodaci1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboDoRadnika.DisplayLayout.Appearance = Appearance4
        UltraGridColumn1.Header.Caption = "Šifra radnika"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn1.Width = 60
        UltraGridColumn2.Header.Caption = "Prezime"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.Width = 150
        UltraGridColumn3.Header.Caption = "Ime"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 0)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3.Width = 150
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.ucboDoRadnika.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboDoRadnika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboDoRadnika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboDoRadnika.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.ucboDoRadnika.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboDoRadnika.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboDoRadnika.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance17.BackColor = System.Drawing.SystemColors.Highlight
        Appearance17.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboDoRadnika.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.ucboDoRadnika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboDoRadnika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboDoRadnika.DisplayLayout.Override.CellAppearance = Appearance19
        Me.ucboDoRadnika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucboDoRadnika.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance22.TextHAlignAsString = "Left"
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.ucboDoRadnika.DisplayLayout.Override.RowAppearance = Appearance23
        Me.ucboDoRadnika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboDoRadnika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.ucboDoRadnika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ucboDoRadnika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboDoRadnika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboDoRadnika.DisplayMember = "IDRADNIK"
        Me.ucboDoRadnika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Do radnika:"
        '
        'ucboOdRadnika
        '
        Appearance5.TextHAlignAsString = "Center"
        Me.ucboOdRadnika.ButtonAppearance = Appearance5
        Appearance6.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance6
        EditorButton2.Text = "..."
        Me.ucboOdRadnika.ButtonsRight.Add(EditorButton2)
        Me.ucboOdRadnika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboOdRadnika.DataMember = "RADNIK"
        Me.ucboOdRadnika.DataSource = Me.DsRadnikOsnovniPodaci1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboOdRadnika.DisplayLayout.Appearance = Appearance7
        UltraGridColumn21.Header.Caption = "Šifra radnika"
        UltraGridColumn21.Header.VisiblePosition = 0
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn21.Width = 60
        UltraGridColumn22.Header.Caption = "Prezime"
        UltraGridColumn22.Header.VisiblePosition = 1
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn22.Width = 150
        UltraGridColumn23.Header.Caption = "Ime"
        UltraGridColumn23.Header.VisiblePosition = 2
        UltraGridColumn23.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn23.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 0)
        UltraGridColumn23.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn23.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn23.Width = 150
        UltraGridColumn24.Header.VisiblePosition = 3
        UltraGridColumn24.Hidden = True
        UltraGridColumn24.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn24.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn24.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn24.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24})
        Me.ucboOdRadnika.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ucboOdRadnika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboOdRadnika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.Appearance = Appearance35
        Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance36
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance37.BackColor2 = System.Drawing.SystemColors.Control
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.PromptAppearance = Appearance37
        Me.ucboOdRadnika.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboOdRadnika.DisplayLayout.MaxRowScrollRegions = 1
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboOdRadnika.DisplayLayout.Override.ActiveCellAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.Highlight
        Appearance39.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboOdRadnika.DisplayLayout.Override.ActiveRowAppearance = Appearance39
        Me.ucboOdRadnika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboOdRadnika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.Override.CardAreaAppearance = Appearance40
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Appearance41.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboOdRadnika.DisplayLayout.Override.CellAppearance = Appearance41
        Me.ucboOdRadnika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucboOdRadnika.DisplayLayout.Override.CellPadding = 0
        Appearance42.BackColor = System.Drawing.SystemColors.Control
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.Override.GroupByRowAppearance = Appearance42
        Appearance43.TextHAlignAsString = "Left"
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderAppearance = Appearance43
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.ucboOdRadnika.DisplayLayout.Override.RowAppearance = Appearance44
        Me.ucboOdRadnika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboOdRadnika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance45
        Me.ucboOdRadnika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ucboOdRadnika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboOdRadnika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboOdRadnika.DisplayMember = "IDRADNIK"
        Me.ucboOdRadnika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance13.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool3.SharedProps.AppearancesSmall.Appearance = Appearance13
        ButtonTool3.SharedProps.Caption = "F4 - Ispiši"
        Appearance34.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool4.SharedProps.AppearancesSmall.Appearance = Appearance34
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
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(480, 25)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 102)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(480, 0)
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
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 77)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(480, 25)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 77)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'DsKarticeObustava1
        '
        Me.DsKarticeObustava1.DataSetName = "dsKarticeObustava"
        Me.DsKarticeObustava1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'frmKarticeObustava
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 102)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmKarticeObustava"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kartice obustava"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ucboDoRadnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRadnikOsnovniPodaci1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboOdRadnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsKarticeObustava1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DsRadnikOsnovniPodaci1 As dsRadnikOsnovniPodaci
    Friend WithEvents DsKarticeObustava1 As dsKarticeObustava
End Class
