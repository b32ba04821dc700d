Partial Public Class frmProsjekPlace
#Region ""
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ObustavaDataSet1 As ZalbeNex.OBUSTAVADataSet
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DsRadnikOsnovniPodaci1 As dsRadnikOsnovniPodaci
    Friend WithEvents S_OD_PROSJEK_PLACE As System.Data.SqlClient.SqlCommand
    Friend WithEvents tekucidatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents prosjekza As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucboDoRadnika As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucboOdRadnika As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DsProsjekPlace1 As dsProsjekPlace
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1_1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn1_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn3_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn4_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RADNIK", -1)
        Dim UltraGridColumn1_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn3_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn4_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim Appearance14_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProsjekPlace))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ispisi")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zatvori")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ispisi")
        Dim Appearance19_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zatvori")
        Dim Appearance20_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.S_OD_PROSJEK_PLACE = New System.Data.SqlClient.SqlCommand
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ucboDoRadnika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.DsRadnikOsnovniPodaci1 = New dsRadnikOsnovniPodaci
        Me.Label3 = New System.Windows.Forms.Label
        Me.ucboOdRadnika = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.prosjekza = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.tekucidatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.DsProsjekPlace1 = New dsProsjekPlace
        Me.GroupBox1.SuspendLayout()
        CType(Me.ucboDoRadnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRadnikOsnovniPodaci1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboOdRadnika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prosjekza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tekucidatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsProsjekPlace1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'S_OD_PROSJEK_PLACE
        '
        Me.S_OD_PROSJEK_PLACE.CommandText = "dbo.[S_OD_PROSJEK_PLACE]"
        Me.S_OD_PROSJEK_PLACE.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_PROSJEK_PLACE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.S_OD_PROSJEK_PLACE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@POCETNI", System.Data.SqlDbType.DateTime))
        Me.S_OD_PROSJEK_PLACE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ZAVRSNI", System.Data.SqlDbType.DateTime))
        Me.S_OD_PROSJEK_PLACE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ODRADNIKA", System.Data.SqlDbType.Int))
        Me.S_OD_PROSJEK_PLACE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DORADNIKA", System.Data.SqlDbType.Int))
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ucboDoRadnika)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ucboOdRadnika)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.prosjekza)
        Me.GroupBox1.Controls.Add(Me.tekucidatum)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(476, 128)
        Me.GroupBox1.TabIndex = 195
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri ispisa"
        '
        'ucboDoRadnika
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.ucboDoRadnika.ButtonAppearance = Appearance1
        Appearance21.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance21
        EditorButton2.Text = "..."
        Me.ucboDoRadnika.ButtonsRight.Add(EditorButton2)
        Me.ucboDoRadnika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboDoRadnika.DataMember = "RADNIK"
        Me.ucboDoRadnika.DataSource = Me.DsRadnikOsnovniPodaci1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboDoRadnika.DisplayLayout.Appearance = Appearance31
        UltraGridColumn1_1.Header.Caption = "Šifra radnika"
        UltraGridColumn1_1.Header.VisiblePosition = 0
        UltraGridColumn1_1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1_1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1_1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1_1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn1_1.Width = 60
        UltraGridColumn2_1.Header.Caption = "Prezime"
        UltraGridColumn2_1.Header.VisiblePosition = 1
        UltraGridColumn2_1.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn2_1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2_1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
        UltraGridColumn2_1.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn2_1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2_1.Width = 150
        UltraGridColumn3_1.Header.Caption = "Ime"
        UltraGridColumn3_1.Header.VisiblePosition = 2
        UltraGridColumn3_1.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn3_1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3_1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 0)
        UltraGridColumn3_1.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn3_1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3_1.Width = 150
        UltraGridColumn4_1.Header.VisiblePosition = 3
        UltraGridColumn4_1.Hidden = True
        UltraGridColumn4_1.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn4_1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4_1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4_1.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1_1.Columns.AddRange(New Object() {UltraGridColumn1_1, UltraGridColumn2_1, UltraGridColumn3_1, UltraGridColumn4_1})
        Me.ucboDoRadnika.DisplayLayout.BandsSerializer.Add(UltraGridBand1_1)
        Me.ucboDoRadnika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboDoRadnika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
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
        Appearance3.BackColor = System.Drawing.SystemColors.Highlight
        Appearance3.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboDoRadnika.DisplayLayout.Override.ActiveRowAppearance = Appearance3
        Me.ucboDoRadnika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboDoRadnika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboDoRadnika.DisplayLayout.Override.CellAppearance = Appearance14
        Me.ucboDoRadnika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucboDoRadnika.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboDoRadnika.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance4.TextHAlignAsString = "Left"
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboDoRadnika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.ucboDoRadnika.DisplayLayout.Override.RowAppearance = Appearance5
        Me.ucboDoRadnika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboDoRadnika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.ucboDoRadnika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboDoRadnika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboDoRadnika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboDoRadnika.DisplayMember = "IDRADNIK"
        Me.ucboDoRadnika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ucboDoRadnika.DropDownWidth = 400
        Me.ucboDoRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ucboDoRadnika.Location = New System.Drawing.Point(96, 96)
        Me.ucboDoRadnika.MaxDropDownItems = 20
        Me.ucboDoRadnika.Name = "ucboDoRadnika"
        Me.ucboDoRadnika.Size = New System.Drawing.Size(102, 22)
        Me.ucboDoRadnika.TabIndex = 10
        Me.ucboDoRadnika.ValueMember = "IDRADNIK"
        '
        'DsRadnikOsnovniPodaci1
        '
        Me.DsRadnikOsnovniPodaci1.DataSetName = "dsRadnikOsnovniPodaci"
        Me.DsRadnikOsnovniPodaci1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Do radnika:"
        '
        'ucboOdRadnika
        '
        Appearance2.TextHAlignAsString = "Center"
        Me.ucboOdRadnika.ButtonAppearance = Appearance2
        Appearance12.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance12
        EditorButton1.Text = "..."
        Me.ucboOdRadnika.ButtonsRight.Add(EditorButton1)
        Me.ucboOdRadnika.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboOdRadnika.DataMember = "RADNIK"
        Me.ucboOdRadnika.DataSource = Me.DsRadnikOsnovniPodaci1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboOdRadnika.DisplayLayout.Appearance = Appearance11
        UltraGridColumn1_2.Header.Caption = "Šifra radnika"
        UltraGridColumn1_2.Header.VisiblePosition = 0
        UltraGridColumn1_2.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1_2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1_2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1_2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn1_2.Width = 60
        UltraGridColumn2_2.Header.Caption = "Prezime"
        UltraGridColumn2_2.Header.VisiblePosition = 1
        UltraGridColumn2_2.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn2_2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2_2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(165, 0)
        UltraGridColumn2_2.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn2_2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2_2.Width = 150
        UltraGridColumn3_2.Header.Caption = "Ime"
        UltraGridColumn3_2.Header.VisiblePosition = 2
        UltraGridColumn3_2.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn3_2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3_2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(150, 0)
        UltraGridColumn3_2.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn3_2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3_2.Width = 150
        UltraGridColumn4_2.Header.VisiblePosition = 3
        UltraGridColumn4_2.Hidden = True
        UltraGridColumn4_2.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn4_2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4_2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4_2.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1_2, UltraGridColumn2_2, UltraGridColumn3_2, UltraGridColumn4_2})
        Me.ucboOdRadnika.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ucboOdRadnika.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboOdRadnika.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance14_1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14_1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14_1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14_1.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.Appearance = Appearance14_1
        Appearance15_1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15_1
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16_1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16_1.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16_1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16_1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboOdRadnika.DisplayLayout.GroupByBox.PromptAppearance = Appearance16_1
        Me.ucboOdRadnika.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboOdRadnika.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17_1.BackColor = System.Drawing.SystemColors.Window
        Appearance17_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboOdRadnika.DisplayLayout.Override.ActiveCellAppearance = Appearance17_1
        Appearance18_1.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18_1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboOdRadnika.DisplayLayout.Override.ActiveRowAppearance = Appearance18_1
        Me.ucboOdRadnika.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboOdRadnika.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboOdRadnika.DisplayLayout.Override.CellAppearance = Appearance20
        Me.ucboOdRadnika.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ucboOdRadnika.DisplayLayout.Override.CellPadding = 0
        Appearance21_1.BackColor = System.Drawing.SystemColors.Control
        Appearance21_1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21_1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21_1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21_1.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboOdRadnika.DisplayLayout.Override.GroupByRowAppearance = Appearance21_1
        Appearance22.TextHAlignAsString = "Left"
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboOdRadnika.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13_1.BackColor = System.Drawing.SystemColors.Window
        Appearance13_1.BorderColor = System.Drawing.Color.Silver
        Me.ucboOdRadnika.DisplayLayout.Override.RowAppearance = Appearance13_1
        Me.ucboOdRadnika.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance13_2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboOdRadnika.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13_2
        Me.ucboOdRadnika.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboOdRadnika.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboOdRadnika.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboOdRadnika.DisplayMember = "IDRADNIK"
        Me.ucboOdRadnika.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ucboOdRadnika.DropDownWidth = 400
        Me.ucboOdRadnika.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ucboOdRadnika.Location = New System.Drawing.Point(96, 72)
        Me.ucboOdRadnika.MaxDropDownItems = 20
        Me.ucboOdRadnika.Name = "ucboOdRadnika"
        Me.ucboOdRadnika.Size = New System.Drawing.Size(102, 22)
        Me.ucboOdRadnika.TabIndex = 8
        Me.ucboOdRadnika.ValueMember = "IDRADNIK"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Od radnika:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Prosjek za:"
        '
        'prosjekza
        '
        Me.prosjekza.Location = New System.Drawing.Point(96, 48)
        Me.prosjekza.Name = "prosjekza"
        Me.prosjekza.Size = New System.Drawing.Size(100, 21)
        Me.prosjekza.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.prosjekza.TabIndex = 2
        '
        'tekucidatum
        '
        Me.tekucidatum.Location = New System.Drawing.Point(96, 24)
        Me.tekucidatum.Name = "tekucidatum"
        Me.tekucidatum.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tekući datum:"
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
        Appearance19_1.Image = resources.GetObject("Appearance29.Image")
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19_1
        ButtonTool3.SharedPropsInternal.Caption = "F4 - Ispiši"
        Appearance20_1.Image = resources.GetObject("Appearance30.Image")
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20_1
        ButtonTool4.SharedPropsInternal.Caption = "Esc - &Zatvori"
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
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 160)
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
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 135)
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
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 135)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'DsProsjekPlace1
        '
        Me.DsProsjekPlace1.DataSetName = "dsProsjekPlace"
        Me.DsProsjekPlace1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'frmProsjekPlace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 160)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmProsjekPlace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prosjek plaće"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ucboDoRadnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRadnikOsnovniPodaci1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboOdRadnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prosjekza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tekucidatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsProsjekPlace1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
