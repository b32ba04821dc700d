<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadnikElementUnos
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
    Protected WithEvents label1NAZIVELEMENT As Infragistics.Win.Misc.UltraLabel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ucboSifra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents unueBrojSati As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueSatnica As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unuePostotak As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueIznos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents lblNaziv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ElementDataSet1 As ZalbeNex.ELEMENTDataSet
    Protected WithEvents lblSifEle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnFocus As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRadnikElementUnos))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("spremi")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("zatvori")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("spremi")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("zatvori")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBRAJASATEUFONDSATI")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAELEMENT")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAELEMENT")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTAVLJAMZPZSVIMVIRMANIMA")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.label1NAZIVELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblSifEle = New Infragistics.Win.Misc.UltraLabel
        Me.ucboSifra = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ElementDataSet1 = New ZalbeNex.ELEMENTDataSet
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.lblNaziv = New Infragistics.Win.Misc.UltraLabel
        Me.unueBrojSati = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueSatnica = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unuePostotak = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueIznos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.btnFocus = New System.Windows.Forms.Button
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueBrojSati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueSatnica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unuePostotak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueIznos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1NAZIVELEMENT
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextVAlignAsString = "Middle"
        Me.label1NAZIVELEMENT.Appearance = Appearance12
        Me.label1NAZIVELEMENT.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1NAZIVELEMENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1NAZIVELEMENT.Location = New System.Drawing.Point(8, 56)
        Me.label1NAZIVELEMENT.Name = "label1NAZIVELEMENT"
        Me.label1NAZIVELEMENT.Size = New System.Drawing.Size(171, 23)
        Me.label1NAZIVELEMENT.TabIndex = 14
        Me.label1NAZIVELEMENT.Tag = ""
        Me.label1NAZIVELEMENT.Text = "Naziv elementa:"
        '
        'imageList1
        '
        Me.imageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.ImageListLarge = Me.imageList1
        Me.ultraToolbarsManager1.ImageListSmall = Me.imageList1
        Me.ultraToolbarsManager1.LockToolbars = True
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance7.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool1.SharedProps.Caption = "F3 - Spremi"
        ButtonTool1.SharedProps.CustomizerCaption = "Save and Close"
        Appearance9.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool2.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool2.SharedProps.Caption = "Esc - &Zatvori"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        '
        '_Form_Toolbars_Dock_Area_Top
        '
        Me._Form_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Top.Name = "_Form_Toolbars_Dock_Area_Top"
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(640, 25)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 182)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(640, 0)
        Me._Form_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Left
        '
        Me._Form_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Form_Toolbars_Dock_Area_Left.Name = "_Form_Toolbars_Dock_Area_Left"
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 157)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(640, 25)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 157)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'lblSifEle
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSifEle.Appearance = Appearance8
        Me.lblSifEle.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSifEle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSifEle.Location = New System.Drawing.Point(8, 32)
        Me.lblSifEle.Name = "lblSifEle"
        Me.lblSifEle.Size = New System.Drawing.Size(171, 23)
        Me.lblSifEle.TabIndex = 24
        Me.lblSifEle.Tag = ""
        Me.lblSifEle.Text = "Šifra elementa:"
        '
        'ucboSifra
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.ucboSifra.ButtonAppearance = Appearance3
        Appearance41.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance41
        EditorButton1.Text = "..."
        Me.ucboSifra.ButtonsRight.Add(EditorButton1)
        Me.ucboSifra.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboSifra.DataSource = Me.ElementDataSet1.ELEMENT
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboSifra.DisplayLayout.Appearance = Appearance42
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 4
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 5
        UltraGridColumn19.Hidden = True
        UltraGridColumn20.Header.VisiblePosition = 6
        UltraGridColumn21.Header.VisiblePosition = 7
        UltraGridColumn22.Header.VisiblePosition = 9
        UltraGridColumn2.Header.VisiblePosition = 8
        UltraGridColumn3.Header.VisiblePosition = 10
        UltraGridColumn4.Header.VisiblePosition = 11
        UltraGridColumn5.Header.VisiblePosition = 12
        UltraGridColumn6.Header.VisiblePosition = 13
        UltraGridColumn7.Header.VisiblePosition = 14
        UltraGridColumn8.Header.VisiblePosition = 15
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.ucboSifra.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboSifra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboSifra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.ucboSifra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.ucboSifra.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboSifra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboSifra.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboSifra.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.ucboSifra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboSifra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboSifra.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ucboSifra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboSifra.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance23.TextHAlignAsString = "Left"
        Me.ucboSifra.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.ucboSifra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboSifra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.ucboSifra.DisplayLayout.Override.RowAppearance = Appearance19
        Me.ucboSifra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboSifra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1
        Me.ucboSifra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboSifra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboSifra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboSifra.DisplayMember = "IDELEMENT"
        Me.ucboSifra.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ucboSifra.DropDownWidth = 400
        Me.ucboSifra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboSifra.LimitToList = True
        Me.ucboSifra.Location = New System.Drawing.Point(184, 32)
        Me.ucboSifra.MaxDropDownItems = 20
        Me.ucboSifra.Name = "ucboSifra"
        Me.ucboSifra.Size = New System.Drawing.Size(88, 22)
        Me.ucboSifra.TabIndex = 160
        Me.ucboSifra.ValueMember = "IDELEMENT"
        '
        'ElementDataSet1
        '
        Me.ElementDataSet1.DataSetName = "ELEMENTDataSet"
        Me.ElementDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ElementDataSet1.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'UltraLabel2
        '
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance27
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 80)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel2.TabIndex = 168
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Broj sati:"
        '
        'UltraLabel3
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance29
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 104)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel3.TabIndex = 166
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Satnica:"
        '
        'UltraLabel4
        '
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance31
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(8, 128)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel4.TabIndex = 167
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Postotak:"
        '
        'UltraLabel5
        '
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 152)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel5.TabIndex = 165
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Iznos:"
        '
        'lblNaziv
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblNaziv.Appearance = Appearance6
        Me.lblNaziv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNaziv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaziv.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNaziv.Location = New System.Drawing.Point(184, 56)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(450, 22)
        Me.lblNaziv.TabIndex = 173
        Me.lblNaziv.Tag = "NAZIVELEMENT"
        '
        'unueBrojSati
        '
        Me.unueBrojSati.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueBrojSati.FormatString = "#,##0.00"
        Me.unueBrojSati.Location = New System.Drawing.Point(184, 82)
        Me.unueBrojSati.MaskInput = "nnnn.nn"
        Me.unueBrojSati.Name = "unueBrojSati"
        Me.unueBrojSati.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueBrojSati.Size = New System.Drawing.Size(90, 21)
        Me.unueBrojSati.TabIndex = 176
        Me.unueBrojSati.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unueSatnica
        '
        Me.unueSatnica.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueSatnica.FormatString = "#,##0.00000"
        Me.unueSatnica.Location = New System.Drawing.Point(184, 106)
        Me.unueSatnica.MaskInput = "nnnnnnnn.nnnnn"
        Me.unueSatnica.Name = "unueSatnica"
        Me.unueSatnica.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueSatnica.Size = New System.Drawing.Size(90, 21)
        Me.unueSatnica.TabIndex = 177
        Me.unueSatnica.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unuePostotak
        '
        Me.unuePostotak.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unuePostotak.FormatString = "#,##0.00"
        Me.unuePostotak.Location = New System.Drawing.Point(184, 130)
        Me.unuePostotak.MaskInput = "nnnn.nn"
        Me.unuePostotak.Name = "unuePostotak"
        Me.unuePostotak.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unuePostotak.Size = New System.Drawing.Size(90, 21)
        Me.unuePostotak.TabIndex = 178
        Me.unuePostotak.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unueIznos
        '
        Me.unueIznos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.unueIznos.FormatString = "#,##0.00"
        Me.unueIznos.Location = New System.Drawing.Point(184, 154)
        Me.unueIznos.MaskInput = "nnnnnnnnnn.nn"
        Me.unueIznos.Name = "unueIznos"
        Me.unueIznos.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.unueIznos.Size = New System.Drawing.Size(90, 21)
        Me.unueIznos.TabIndex = 179
        Me.unueIznos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'btnFocus
        '
        Me.btnFocus.Location = New System.Drawing.Point(-100, 112)
        Me.btnFocus.Name = "btnFocus"
        Me.btnFocus.Size = New System.Drawing.Size(1, 1)
        Me.btnFocus.TabIndex = 184
        Me.btnFocus.TabStop = False
        Me.btnFocus.Text = "Button1"
        '
        'frmRadnikElementUnos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 182)
        Me.Controls.Add(Me.btnFocus)
        Me.Controls.Add(Me.unueIznos)
        Me.Controls.Add(Me.unuePostotak)
        Me.Controls.Add(Me.unueSatnica)
        Me.Controls.Add(Me.unueBrojSati)
        Me.Controls.Add(Me.lblNaziv)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.ucboSifra)
        Me.Controls.Add(Me.lblSifEle)
        Me.Controls.Add(Me.label1NAZIVELEMENT)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmRadnikElementUnos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radnik - unos elementa"
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueBrojSati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueSatnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unuePostotak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueIznos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
