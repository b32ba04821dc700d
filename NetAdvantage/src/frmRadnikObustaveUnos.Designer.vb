Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class frmRadnikObustaveUnos
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRadnikObustaveUnos))
        Dim UltraToolbar1 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("spremi")
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("zatvori")
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("spremi")
        Dim Appearance2 As New Infragistics.Win.Appearance
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("zatvori")
        Dim Appearance3 As New Infragistics.Win.Appearance
        Dim Appearance4 As New Infragistics.Win.Appearance
        Dim Appearance5 As New Infragistics.Win.Appearance
        Dim EditorButton1 As New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance6 As New Infragistics.Win.Appearance
        Dim Appearance7 As New Infragistics.Win.Appearance
        Dim UltraGridBand1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("OBUSTAVA", -1)
        Dim UltraGridColumn1 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA")
        Dim UltraGridColumn2 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim UltraGridColumn3 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOBUSTAVA")
        Dim UltraGridColumn4 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOBUSTAVA")
        Dim UltraGridColumn5 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOBUSTAVA")
        Dim UltraGridColumn6 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOBUSTAVA")
        Dim UltraGridColumn7 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOBUSTAVA")
        Dim UltraGridColumn8 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNOBUSTAVA")
        Dim UltraGridColumn9 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim UltraGridColumn10 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim UltraGridColumn11 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA3")
        Dim UltraGridColumn12 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAOBUSTAVA")
        Dim UltraGridColumn13 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAOBUSTAVA")
        Dim UltraGridColumn14 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("VRSTAOBUSTAVE")
        Dim Appearance8 As New Infragistics.Win.Appearance
        Dim Appearance9 As New Infragistics.Win.Appearance
        Dim Appearance10 As New Infragistics.Win.Appearance
        Dim Appearance11 As New Infragistics.Win.Appearance
        Dim Appearance12 As New Infragistics.Win.Appearance
        Dim Appearance13 As New Infragistics.Win.Appearance
        Dim Appearance14 As New Infragistics.Win.Appearance
        Dim Appearance15 As New Infragistics.Win.Appearance
        Dim Appearance16 As New Infragistics.Win.Appearance
        Dim Appearance17 As New Infragistics.Win.Appearance
        Dim Appearance18 As New Infragistics.Win.Appearance
        Dim Appearance19 As New Infragistics.Win.Appearance
        Dim Appearance20 As New Infragistics.Win.Appearance
        Dim Appearance21 As New Infragistics.Win.Appearance
        Dim Appearance22 As New Infragistics.Win.Appearance
        Dim Appearance23 As New Infragistics.Win.Appearance
        Dim Appearance24 As New Infragistics.Win.Appearance
        Dim Appearance25 As New Infragistics.Win.Appearance
        Dim Appearance26 As New Infragistics.Win.Appearance
        Dim Appearance27 As New Infragistics.Win.Appearance
        Dim Appearance28 As New Infragistics.Win.Appearance
        Dim Appearance29 As New Infragistics.Win.Appearance
        Dim Appearance30 As New Infragistics.Win.Appearance
        Dim Appearance31 As New Infragistics.Win.Appearance
        Dim Appearance32 As New Infragistics.Win.Appearance
        Dim Appearance33 As New Infragistics.Win.Appearance
        Dim Appearance34 As New Infragistics.Win.Appearance
        Dim Appearance35 As New Infragistics.Win.Appearance
        Dim Appearance36 As New Infragistics.Win.Appearance
        Dim Appearance37 As New Infragistics.Win.Appearance
        Dim Appearance38 As New Infragistics.Win.Appearance
        Dim Appearance39 As New Infragistics.Win.Appearance
        Dim Appearance40 As New Infragistics.Win.Appearance
        Dim Appearance41 As New Infragistics.Win.Appearance
        Dim Appearance42 As New Infragistics.Win.Appearance
        Dim Appearance43 As New Infragistics.Win.Appearance
        Dim Appearance44 As New Infragistics.Win.Appearance
        Dim Appearance45 As New Infragistics.Win.Appearance
        Dim Appearance46 As New Infragistics.Win.Appearance
        Dim Appearance47 As New Infragistics.Win.Appearance
        Dim Appearance48 As New Infragistics.Win.Appearance
        Dim Appearance49 As New Infragistics.Win.Appearance
        Dim Appearance50 As New Infragistics.Win.Appearance
        Dim EditorButton2 As New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance51 As New Infragistics.Win.Appearance
        Dim Appearance52 As New Infragistics.Win.Appearance
        Dim Appearance53 As New Infragistics.Win.Appearance
        Dim Appearance54 As New Infragistics.Win.Appearance
        Dim Appearance55 As New Infragistics.Win.Appearance
        Dim Appearance56 As New Infragistics.Win.Appearance
        Dim Appearance57 As New Infragistics.Win.Appearance
        Dim Appearance58 As New Infragistics.Win.Appearance
        Dim Appearance59 As New Infragistics.Win.Appearance
        Dim Appearance60 As New Infragistics.Win.Appearance
        Dim Appearance61 As New Infragistics.Win.Appearance
        Dim Appearance62 As New Infragistics.Win.Appearance
        Dim Appearance63 As New Infragistics.Win.Appearance
        Dim Appearance64 As New Infragistics.Win.Appearance
        Dim Appearance65 As New Infragistics.Win.Appearance
        Dim Appearance66 As New Infragistics.Win.Appearance
        Dim Appearance67 As New Infragistics.Win.Appearance
        Dim Appearance68 As New Infragistics.Win.Appearance
        Dim Appearance69 As New Infragistics.Win.Appearance
        Dim Appearance70 As New Infragistics.Win.Appearance
        Dim Appearance71 As New Infragistics.Win.Appearance
        Dim Appearance72 As New Infragistics.Win.Appearance
        Dim Appearance73 As New Infragistics.Win.Appearance
        Dim Appearance74 As New Infragistics.Win.Appearance
        Dim Appearance75 As New Infragistics.Win.Appearance
        Dim Appearance76 As New Infragistics.Win.Appearance
        Me.label1NAZIVELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ucboSifra = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.label1MOOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.label1POOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.label1MZOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.label1PZOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.label1VBDIOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textVBDIOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ZRNOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textZRNOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJOBUSTAVA1 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJOBUSTAVA1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJOBUSTAVA2 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJOBUSTAVA2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJOBUSTAVA3 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJOBUSTAVA3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.label1OPISPLACANJAOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.label1POSTOTAKOBUSTAVE = New Infragistics.Win.Misc.UltraLabel
        Me.textPOSTOTAKOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IZNOSOBUSTAVE = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOSOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1IZNOSUVALUTI = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOSUVALUTI = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1BROJRATAOBUSTAVE = New Infragistics.Win.Misc.UltraLabel
        Me.textBROJRATAOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.btnFocus = New System.Windows.Forms.Button
        Me.lblNaziv = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtZADUKUPNIZNOSKREDITA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtZADVECOTPLACENOBROJRATA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtZADVECOTPLACENOUKUPNIIZNOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblukupniznoskredita = New Infragistics.Win.Misc.UltraLabel
        Me.lblVecOtplacenoBrojrata = New Infragistics.Win.Misc.UltraLabel
        Me.lblVecotplacenoUkupniiznos = New Infragistics.Win.Misc.UltraLabel
        Me.ucboValute = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblNazivValute = New System.Windows.Forms.LabelWithDivider
        Me.optPostotna = New System.Windows.Forms.RadioButton
        Me.optFiksna = New System.Windows.Forms.RadioButton
        Me.optKreditna = New System.Windows.Forms.RadioButton
        Me.lblvaluta = New Infragistics.Win.Misc.UltraLabel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.MOOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.POOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.MZOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PZOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.SIFRAOPISAPLACANJAOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.OPISPLACANJAOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.datumugovora = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.KASA = New Infragistics.Win.Misc.UltraLabel
        Me.kasaedit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtSALDODOS = New Infragistics.Win.Misc.UltraLabel
        Me.saldodos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblPoziv = New Infragistics.Win.Misc.UltraLabel
        Me.pozivNaBrojZaDisketu = New System.Windows.Forms.TextBox
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVBDIOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textZRNOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPRIMATELJOBUSTAVA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPRIMATELJOBUSTAVA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPRIMATELJOBUSTAVA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPOSTOTAKOBUSTAVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIZNOSOBUSTAVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textIZNOSUVALUTI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textBROJRATAOBUSTAVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZADUKUPNIZNOSKREDITA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZADVECOTPLACENOBROJRATA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZADVECOTPLACENOUKUPNIIZNOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboValute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MOOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MZOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PZOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIFRAOPISAPLACANJAOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OPISPLACANJAOBUSTAVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datumugovora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kasaedit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saldodos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1NAZIVELEMENT
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NAZIVELEMENT.Appearance = Appearance1
        Me.label1NAZIVELEMENT.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1NAZIVELEMENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1NAZIVELEMENT.Location = New System.Drawing.Point(8, 56)
        Me.label1NAZIVELEMENT.Name = "label1NAZIVELEMENT"
        Me.label1NAZIVELEMENT.Size = New System.Drawing.Size(208, 23)
        Me.label1NAZIVELEMENT.TabIndex = 3
        Me.label1NAZIVELEMENT.Tag = ""
        Me.label1NAZIVELEMENT.Text = "Naziv obustave:"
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
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        ButtonTool3.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool3.SharedProps.Caption = "F3 - Spremi"
        ButtonTool3.SharedProps.CustomizerCaption = "Save and Close"
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        ButtonTool4.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool4.SharedProps.Caption = "Esc - &Zatvori"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        '
        '_Form_Toolbars_Dock_Area_Top
        '
        Me._Form_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Top.Name = "_Form_Toolbars_Dock_Area_Top"
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(682, 25)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 592)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(682, 0)
        Me._Form_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Left
        '
        Me._Form_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Form_Toolbars_Dock_Area_Left.Name = "_Form_Toolbars_Dock_Area_Left"
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 567)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(682, 25)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 567)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'UltraLabel1
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 32)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(208, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Šifra obustave:"
        '
        'ucboSifra
        '
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Center
        Me.ucboSifra.ButtonAppearance = Appearance5
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance6
        EditorButton1.Text = "..."
        Me.ucboSifra.ButtonsRight.Add(EditorButton1)
        Me.ucboSifra.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboSifra.DataMember = "OBUSTAVA"
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboSifra.DisplayLayout.Appearance = Appearance7
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(104, 0)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(356, 0)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 5
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 7
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 15
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 17
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 19
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 21
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 23
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 25
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 27
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        UltraGridBand1.UseRowLayout = True
        Me.ucboSifra.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboSifra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboSifra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.ucboSifra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.ucboSifra.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboSifra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboSifra.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboSifra.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.ucboSifra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboSifra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboSifra.DisplayLayout.Override.CellAppearance = Appearance14
        Me.ucboSifra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboSifra.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ucboSifra.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.ucboSifra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboSifra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.ucboSifra.DisplayLayout.Override.RowAppearance = Appearance17
        Me.ucboSifra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboSifra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.ucboSifra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboSifra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboSifra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboSifra.DisplayMember = "IDOBUSTAVA"
        Me.ucboSifra.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ucboSifra.DropDownWidth = 400
        Me.ucboSifra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboSifra.LimitToList = True
        Me.ucboSifra.Location = New System.Drawing.Point(220, 32)
        Me.ucboSifra.MaxDropDownItems = 20
        Me.ucboSifra.Name = "ucboSifra"
        Me.ucboSifra.Size = New System.Drawing.Size(388, 22)
        Me.ucboSifra.TabIndex = 1
        Me.ucboSifra.ValueMember = "IDOBUSTAVA"
        '
        'label1MOOBUSTAVA
        '
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1MOOBUSTAVA.Appearance = Appearance19
        Me.label1MOOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1MOOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1MOOBUSTAVA.Location = New System.Drawing.Point(8, 78)
        Me.label1MOOBUSTAVA.Name = "label1MOOBUSTAVA"
        Me.label1MOOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1MOOBUSTAVA.TabIndex = 220
        Me.label1MOOBUSTAVA.Tag = "labelMOOBUSTAVA"
        Me.label1MOOBUSTAVA.Text = "Model odobrenja:"
        '
        'label1POOBUSTAVA
        '
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1POOBUSTAVA.Appearance = Appearance20
        Me.label1POOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1POOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1POOBUSTAVA.Location = New System.Drawing.Point(8, 102)
        Me.label1POOBUSTAVA.Name = "label1POOBUSTAVA"
        Me.label1POOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1POOBUSTAVA.TabIndex = 219
        Me.label1POOBUSTAVA.Tag = "labelPOOBUSTAVA"
        Me.label1POOBUSTAVA.Text = "Poziv na broj odobrenja obustave:"
        '
        'label1MZOBUSTAVA
        '
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1MZOBUSTAVA.Appearance = Appearance21
        Me.label1MZOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1MZOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1MZOBUSTAVA.Location = New System.Drawing.Point(8, 124)
        Me.label1MZOBUSTAVA.Name = "label1MZOBUSTAVA"
        Me.label1MZOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1MZOBUSTAVA.TabIndex = 218
        Me.label1MZOBUSTAVA.Tag = "labelMZOBUSTAVA"
        Me.label1MZOBUSTAVA.Text = "Model zaduženja obustave:"
        '
        'label1PZOBUSTAVA
        '
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PZOBUSTAVA.Appearance = Appearance22
        Me.label1PZOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1PZOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1PZOBUSTAVA.Location = New System.Drawing.Point(8, 144)
        Me.label1PZOBUSTAVA.Name = "label1PZOBUSTAVA"
        Me.label1PZOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1PZOBUSTAVA.TabIndex = 216
        Me.label1PZOBUSTAVA.Tag = "labelPZOBUSTAVA"
        Me.label1PZOBUSTAVA.Text = "Poziv na broj zaduženja obustave:"
        '
        'label1VBDIOBUSTAVA
        '
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VBDIOBUSTAVA.Appearance = Appearance23
        Me.label1VBDIOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1VBDIOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1VBDIOBUSTAVA.Location = New System.Drawing.Point(8, 166)
        Me.label1VBDIOBUSTAVA.Name = "label1VBDIOBUSTAVA"
        Me.label1VBDIOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1VBDIOBUSTAVA.TabIndex = 217
        Me.label1VBDIOBUSTAVA.Tag = "labelVBDIOBUSTAVA"
        Me.label1VBDIOBUSTAVA.Text = "VBDI žiro računa obustave:"
        '
        'textVBDIOBUSTAVA
        '
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textVBDIOBUSTAVA.Appearance = Appearance24
        Me.textVBDIOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textVBDIOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textVBDIOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textVBDIOBUSTAVA.Location = New System.Drawing.Point(220, 166)
        Me.textVBDIOBUSTAVA.MaxLength = 7
        Me.textVBDIOBUSTAVA.Name = "textVBDIOBUSTAVA"
        Me.textVBDIOBUSTAVA.ReadOnly = True
        Me.textVBDIOBUSTAVA.Size = New System.Drawing.Size(85, 21)
        Me.textVBDIOBUSTAVA.TabIndex = 7
        Me.textVBDIOBUSTAVA.TabStop = False
        Me.textVBDIOBUSTAVA.Tag = "VBDIOBUSTAVA"
        '
        'label1ZRNOBUSTAVA
        '
        Appearance25.ForeColor = System.Drawing.Color.Black
        Appearance25.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ZRNOBUSTAVA.Appearance = Appearance25
        Me.label1ZRNOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1ZRNOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1ZRNOBUSTAVA.Location = New System.Drawing.Point(8, 188)
        Me.label1ZRNOBUSTAVA.Name = "label1ZRNOBUSTAVA"
        Me.label1ZRNOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1ZRNOBUSTAVA.TabIndex = 221
        Me.label1ZRNOBUSTAVA.Tag = "labelZRNOBUSTAVA"
        Me.label1ZRNOBUSTAVA.Text = "Broj žiro računa obustave:"
        '
        'textZRNOBUSTAVA
        '
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textZRNOBUSTAVA.Appearance = Appearance26
        Me.textZRNOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textZRNOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textZRNOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textZRNOBUSTAVA.Location = New System.Drawing.Point(220, 188)
        Me.textZRNOBUSTAVA.MaxLength = 10
        Me.textZRNOBUSTAVA.Name = "textZRNOBUSTAVA"
        Me.textZRNOBUSTAVA.ReadOnly = True
        Me.textZRNOBUSTAVA.Size = New System.Drawing.Size(98, 21)
        Me.textZRNOBUSTAVA.TabIndex = 8
        Me.textZRNOBUSTAVA.TabStop = False
        Me.textZRNOBUSTAVA.Tag = "ZRNOBUSTAVA"
        '
        'label1PRIMATELJOBUSTAVA1
        '
        Appearance27.ForeColor = System.Drawing.Color.Black
        Appearance27.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PRIMATELJOBUSTAVA1.Appearance = Appearance27
        Me.label1PRIMATELJOBUSTAVA1.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1PRIMATELJOBUSTAVA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1PRIMATELJOBUSTAVA1.Location = New System.Drawing.Point(8, 210)
        Me.label1PRIMATELJOBUSTAVA1.Name = "label1PRIMATELJOBUSTAVA1"
        Me.label1PRIMATELJOBUSTAVA1.Size = New System.Drawing.Size(207, 23)
        Me.label1PRIMATELJOBUSTAVA1.TabIndex = 207
        Me.label1PRIMATELJOBUSTAVA1.Tag = "labelPRIMATELJOBUSTAVA1"
        Me.label1PRIMATELJOBUSTAVA1.Text = "Primatelj (1):"
        '
        'textPRIMATELJOBUSTAVA1
        '
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPRIMATELJOBUSTAVA1.Appearance = Appearance28
        Me.textPRIMATELJOBUSTAVA1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPRIMATELJOBUSTAVA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textPRIMATELJOBUSTAVA1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPRIMATELJOBUSTAVA1.Location = New System.Drawing.Point(220, 210)
        Me.textPRIMATELJOBUSTAVA1.MaxLength = 20
        Me.textPRIMATELJOBUSTAVA1.Name = "textPRIMATELJOBUSTAVA1"
        Me.textPRIMATELJOBUSTAVA1.ReadOnly = True
        Me.textPRIMATELJOBUSTAVA1.Size = New System.Drawing.Size(209, 21)
        Me.textPRIMATELJOBUSTAVA1.TabIndex = 9
        Me.textPRIMATELJOBUSTAVA1.TabStop = False
        Me.textPRIMATELJOBUSTAVA1.Tag = "PRIMATELJOBUSTAVA1"
        '
        'label1PRIMATELJOBUSTAVA2
        '
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PRIMATELJOBUSTAVA2.Appearance = Appearance29
        Me.label1PRIMATELJOBUSTAVA2.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1PRIMATELJOBUSTAVA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1PRIMATELJOBUSTAVA2.Location = New System.Drawing.Point(8, 232)
        Me.label1PRIMATELJOBUSTAVA2.Name = "label1PRIMATELJOBUSTAVA2"
        Me.label1PRIMATELJOBUSTAVA2.Size = New System.Drawing.Size(207, 23)
        Me.label1PRIMATELJOBUSTAVA2.TabIndex = 208
        Me.label1PRIMATELJOBUSTAVA2.Tag = "labelPRIMATELJOBUSTAVA2"
        Me.label1PRIMATELJOBUSTAVA2.Text = "Primatelj (2):"
        '
        'textPRIMATELJOBUSTAVA2
        '
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPRIMATELJOBUSTAVA2.Appearance = Appearance30
        Me.textPRIMATELJOBUSTAVA2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPRIMATELJOBUSTAVA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textPRIMATELJOBUSTAVA2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPRIMATELJOBUSTAVA2.Location = New System.Drawing.Point(220, 232)
        Me.textPRIMATELJOBUSTAVA2.MaxLength = 20
        Me.textPRIMATELJOBUSTAVA2.Name = "textPRIMATELJOBUSTAVA2"
        Me.textPRIMATELJOBUSTAVA2.ReadOnly = True
        Me.textPRIMATELJOBUSTAVA2.Size = New System.Drawing.Size(209, 21)
        Me.textPRIMATELJOBUSTAVA2.TabIndex = 10
        Me.textPRIMATELJOBUSTAVA2.TabStop = False
        Me.textPRIMATELJOBUSTAVA2.Tag = "PRIMATELJOBUSTAVA2"
        '
        'label1PRIMATELJOBUSTAVA3
        '
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PRIMATELJOBUSTAVA3.Appearance = Appearance31
        Me.label1PRIMATELJOBUSTAVA3.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1PRIMATELJOBUSTAVA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1PRIMATELJOBUSTAVA3.Location = New System.Drawing.Point(8, 254)
        Me.label1PRIMATELJOBUSTAVA3.Name = "label1PRIMATELJOBUSTAVA3"
        Me.label1PRIMATELJOBUSTAVA3.Size = New System.Drawing.Size(207, 23)
        Me.label1PRIMATELJOBUSTAVA3.TabIndex = 209
        Me.label1PRIMATELJOBUSTAVA3.Tag = "labelPRIMATELJOBUSTAVA3"
        Me.label1PRIMATELJOBUSTAVA3.Text = "Primatelj (3):"
        '
        'textPRIMATELJOBUSTAVA3
        '
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPRIMATELJOBUSTAVA3.Appearance = Appearance32
        Me.textPRIMATELJOBUSTAVA3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPRIMATELJOBUSTAVA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textPRIMATELJOBUSTAVA3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPRIMATELJOBUSTAVA3.Location = New System.Drawing.Point(220, 254)
        Me.textPRIMATELJOBUSTAVA3.MaxLength = 20
        Me.textPRIMATELJOBUSTAVA3.Name = "textPRIMATELJOBUSTAVA3"
        Me.textPRIMATELJOBUSTAVA3.ReadOnly = True
        Me.textPRIMATELJOBUSTAVA3.Size = New System.Drawing.Size(209, 21)
        Me.textPRIMATELJOBUSTAVA3.TabIndex = 11
        Me.textPRIMATELJOBUSTAVA3.TabStop = False
        Me.textPRIMATELJOBUSTAVA3.Tag = "PRIMATELJOBUSTAVA3"
        '
        'label1SIFRAOPISAPLACANJAOBUSTAVA
        '
        Appearance33.ForeColor = System.Drawing.Color.Black
        Appearance33.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Appearance = Appearance33
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Location = New System.Drawing.Point(8, 276)
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Name = "label1SIFRAOPISAPLACANJAOBUSTAVA"
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.TabIndex = 205
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Tag = "labelSIFRAOPISAPLACANJAOBUSTAVA"
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Text = "Šifra opisa plaćanja:"
        '
        'label1OPISPLACANJAOBUSTAVA
        '
        Appearance34.ForeColor = System.Drawing.Color.Black
        Appearance34.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OPISPLACANJAOBUSTAVA.Appearance = Appearance34
        Me.label1OPISPLACANJAOBUSTAVA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1OPISPLACANJAOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1OPISPLACANJAOBUSTAVA.Location = New System.Drawing.Point(8, 300)
        Me.label1OPISPLACANJAOBUSTAVA.Name = "label1OPISPLACANJAOBUSTAVA"
        Me.label1OPISPLACANJAOBUSTAVA.Size = New System.Drawing.Size(207, 23)
        Me.label1OPISPLACANJAOBUSTAVA.TabIndex = 213
        Me.label1OPISPLACANJAOBUSTAVA.Tag = "labelOPISPLACANJAOBUSTAVA"
        Me.label1OPISPLACANJAOBUSTAVA.Text = "Opis plaćanja:"
        '
        'label1POSTOTAKOBUSTAVE
        '
        Appearance35.ForeColor = System.Drawing.Color.Black
        Appearance35.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1POSTOTAKOBUSTAVE.Appearance = Appearance35
        Me.label1POSTOTAKOBUSTAVE.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1POSTOTAKOBUSTAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1POSTOTAKOBUSTAVE.Location = New System.Drawing.Point(6, 416)
        Me.label1POSTOTAKOBUSTAVE.Name = "label1POSTOTAKOBUSTAVE"
        Me.label1POSTOTAKOBUSTAVE.Size = New System.Drawing.Size(104, 23)
        Me.label1POSTOTAKOBUSTAVE.TabIndex = 210
        Me.label1POSTOTAKOBUSTAVE.Tag = "labelPOSTOTAKOBUSTAVE"
        Me.label1POSTOTAKOBUSTAVE.Text = "Postotna - Postotak obustave:"
        '
        'textPOSTOTAKOBUSTAVE
        '
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOSTOTAKOBUSTAVE.Appearance = Appearance36
        Me.textPOSTOTAKOBUSTAVE.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textPOSTOTAKOBUSTAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textPOSTOTAKOBUSTAVE.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textPOSTOTAKOBUSTAVE.Location = New System.Drawing.Point(114, 418)
        Me.textPOSTOTAKOBUSTAVE.MaskInput = "{LOC}-nnn.nn"
        Me.textPOSTOTAKOBUSTAVE.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textPOSTOTAKOBUSTAVE.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textPOSTOTAKOBUSTAVE.Name = "textPOSTOTAKOBUSTAVE"
        Me.textPOSTOTAKOBUSTAVE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textPOSTOTAKOBUSTAVE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textPOSTOTAKOBUSTAVE.Size = New System.Drawing.Size(48, 21)
        Me.textPOSTOTAKOBUSTAVE.TabIndex = 14
        Me.textPOSTOTAKOBUSTAVE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.textPOSTOTAKOBUSTAVE.Tag = "POSTOTAKOBUSTAVE"
        '
        'label1IZNOSOBUSTAVE
        '
        Appearance37.ForeColor = System.Drawing.Color.Black
        Appearance37.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1IZNOSOBUSTAVE.Appearance = Appearance37
        Me.label1IZNOSOBUSTAVE.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1IZNOSOBUSTAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1IZNOSOBUSTAVE.Location = New System.Drawing.Point(166, 416)
        Me.label1IZNOSOBUSTAVE.Name = "label1IZNOSOBUSTAVE"
        Me.label1IZNOSOBUSTAVE.Size = New System.Drawing.Size(80, 23)
        Me.label1IZNOSOBUSTAVE.TabIndex = 214
        Me.label1IZNOSOBUSTAVE.Tag = "labelIZNOSOBUSTAVE"
        Me.label1IZNOSOBUSTAVE.Text = "Fiksna - Iznos:"
        '
        'textIZNOSOBUSTAVE
        '
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance38.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIZNOSOBUSTAVE.Appearance = Appearance38
        Me.textIZNOSOBUSTAVE.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIZNOSOBUSTAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textIZNOSOBUSTAVE.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIZNOSOBUSTAVE.Location = New System.Drawing.Point(248, 418)
        Me.textIZNOSOBUSTAVE.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.textIZNOSOBUSTAVE.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textIZNOSOBUSTAVE.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textIZNOSOBUSTAVE.Name = "textIZNOSOBUSTAVE"
        Me.textIZNOSOBUSTAVE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textIZNOSOBUSTAVE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOSOBUSTAVE.Size = New System.Drawing.Size(96, 21)
        Me.textIZNOSOBUSTAVE.TabIndex = 15
        Me.textIZNOSOBUSTAVE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.textIZNOSOBUSTAVE.Tag = "IZNOSOBUSTAVE"
        '
        'label1IZNOSUVALUTI
        '
        Appearance39.ForeColor = System.Drawing.Color.Black
        Appearance39.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1IZNOSUVALUTI.Appearance = Appearance39
        Me.label1IZNOSUVALUTI.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1IZNOSUVALUTI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1IZNOSUVALUTI.Location = New System.Drawing.Point(348, 418)
        Me.label1IZNOSUVALUTI.Name = "label1IZNOSUVALUTI"
        Me.label1IZNOSUVALUTI.Size = New System.Drawing.Size(207, 23)
        Me.label1IZNOSUVALUTI.TabIndex = 206
        Me.label1IZNOSUVALUTI.Tag = "labelIZNOSUVALUTI"
        Me.label1IZNOSUVALUTI.Text = "Kreditna - Iznos rate:"
        '
        'textIZNOSUVALUTI
        '
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIZNOSUVALUTI.Appearance = Appearance40
        Me.textIZNOSUVALUTI.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIZNOSUVALUTI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textIZNOSUVALUTI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIZNOSUVALUTI.Location = New System.Drawing.Point(560, 418)
        Me.textIZNOSUVALUTI.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.textIZNOSUVALUTI.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textIZNOSUVALUTI.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textIZNOSUVALUTI.Name = "textIZNOSUVALUTI"
        Me.textIZNOSUVALUTI.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textIZNOSUVALUTI.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOSUVALUTI.Size = New System.Drawing.Size(96, 21)
        Me.textIZNOSUVALUTI.TabIndex = 16
        Me.textIZNOSUVALUTI.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.textIZNOSUVALUTI.Tag = "IZNOSUVALUTI"
        '
        'label1BROJRATAOBUSTAVE
        '
        Appearance41.ForeColor = System.Drawing.Color.Black
        Appearance41.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1BROJRATAOBUSTAVE.Appearance = Appearance41
        Me.label1BROJRATAOBUSTAVE.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1BROJRATAOBUSTAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1BROJRATAOBUSTAVE.Location = New System.Drawing.Point(348, 444)
        Me.label1BROJRATAOBUSTAVE.Name = "label1BROJRATAOBUSTAVE"
        Me.label1BROJRATAOBUSTAVE.Size = New System.Drawing.Size(207, 23)
        Me.label1BROJRATAOBUSTAVE.TabIndex = 204
        Me.label1BROJRATAOBUSTAVE.Tag = "labelBROJRATAOBUSTAVE"
        Me.label1BROJRATAOBUSTAVE.Text = "Kreditna - Broj rata:"
        '
        'textBROJRATAOBUSTAVE
        '
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJRATAOBUSTAVE.Appearance = Appearance42
        Me.textBROJRATAOBUSTAVE.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textBROJRATAOBUSTAVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.textBROJRATAOBUSTAVE.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textBROJRATAOBUSTAVE.Location = New System.Drawing.Point(560, 444)
        Me.textBROJRATAOBUSTAVE.MaskInput = "{LOC}-nnn"
        Me.textBROJRATAOBUSTAVE.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textBROJRATAOBUSTAVE.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textBROJRATAOBUSTAVE.Name = "textBROJRATAOBUSTAVE"
        Me.textBROJRATAOBUSTAVE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textBROJRATAOBUSTAVE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textBROJRATAOBUSTAVE.Size = New System.Drawing.Size(48, 21)
        Me.textBROJRATAOBUSTAVE.TabIndex = 17
        Me.textBROJRATAOBUSTAVE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.textBROJRATAOBUSTAVE.Tag = "BROJRATAOBUSTAVE"
        '
        'btnFocus
        '
        Me.btnFocus.Location = New System.Drawing.Point(400, 40)
        Me.btnFocus.Name = "btnFocus"
        Me.btnFocus.Size = New System.Drawing.Size(0, 0)
        Me.btnFocus.TabIndex = 0
        Me.btnFocus.Text = "Button1"
        '
        'lblNaziv
        '
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNaziv.Appearance = Appearance43
        Me.lblNaziv.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblNaziv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaziv.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNaziv.Location = New System.Drawing.Point(220, 56)
        Me.lblNaziv.MaxLength = 36
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.ReadOnly = True
        Me.lblNaziv.Size = New System.Drawing.Size(388, 21)
        Me.lblNaziv.TabIndex = 2
        Me.lblNaziv.TabStop = False
        Me.lblNaziv.Tag = "OPISPLACANJAOBUSTAVA"
        '
        'txtZADUKUPNIZNOSKREDITA
        '
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtZADUKUPNIZNOSKREDITA.Appearance = Appearance44
        Me.txtZADUKUPNIZNOSKREDITA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtZADUKUPNIZNOSKREDITA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZADUKUPNIZNOSKREDITA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtZADUKUPNIZNOSKREDITA.Location = New System.Drawing.Point(560, 470)
        Me.txtZADUKUPNIZNOSKREDITA.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.txtZADUKUPNIZNOSKREDITA.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.txtZADUKUPNIZNOSKREDITA.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.txtZADUKUPNIZNOSKREDITA.Name = "txtZADUKUPNIZNOSKREDITA"
        Me.txtZADUKUPNIZNOSKREDITA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtZADUKUPNIZNOSKREDITA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtZADUKUPNIZNOSKREDITA.Size = New System.Drawing.Size(96, 21)
        Me.txtZADUKUPNIZNOSKREDITA.TabIndex = 18
        Me.txtZADUKUPNIZNOSKREDITA.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtZADUKUPNIZNOSKREDITA.Tag = "IZNOSUVALUTI"
        '
        'txtZADVECOTPLACENOBROJRATA
        '
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtZADVECOTPLACENOBROJRATA.Appearance = Appearance45
        Me.txtZADVECOTPLACENOBROJRATA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtZADVECOTPLACENOBROJRATA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZADVECOTPLACENOBROJRATA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtZADVECOTPLACENOBROJRATA.Location = New System.Drawing.Point(560, 502)
        Me.txtZADVECOTPLACENOBROJRATA.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.txtZADVECOTPLACENOBROJRATA.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.txtZADVECOTPLACENOBROJRATA.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.txtZADVECOTPLACENOBROJRATA.Name = "txtZADVECOTPLACENOBROJRATA"
        Me.txtZADVECOTPLACENOBROJRATA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtZADVECOTPLACENOBROJRATA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtZADVECOTPLACENOBROJRATA.Size = New System.Drawing.Size(96, 21)
        Me.txtZADVECOTPLACENOBROJRATA.TabIndex = 19
        Me.txtZADVECOTPLACENOBROJRATA.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtZADVECOTPLACENOBROJRATA.Tag = "IZNOSUVALUTI"
        '
        'txtZADVECOTPLACENOUKUPNIIZNOS
        '
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance46.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.Appearance = Appearance46
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.Location = New System.Drawing.Point(560, 534)
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.Name = "txtZADVECOTPLACENOUKUPNIIZNOS"
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.Size = New System.Drawing.Size(96, 21)
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.TabIndex = 20
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtZADVECOTPLACENOUKUPNIIZNOS.Tag = "IZNOSUVALUTI"
        '
        'lblukupniznoskredita
        '
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblukupniznoskredita.Appearance = Appearance47
        Me.lblukupniznoskredita.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblukupniznoskredita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblukupniznoskredita.Location = New System.Drawing.Point(348, 472)
        Me.lblukupniznoskredita.Name = "lblukupniznoskredita"
        Me.lblukupniznoskredita.Size = New System.Drawing.Size(207, 23)
        Me.lblukupniznoskredita.TabIndex = 248
        Me.lblukupniznoskredita.Tag = "labelBROJRATAOBUSTAVE"
        Me.lblukupniznoskredita.Text = "Ukupni iznos kredita:"
        '
        'lblVecOtplacenoBrojrata
        '
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblVecOtplacenoBrojrata.Appearance = Appearance48
        Me.lblVecOtplacenoBrojrata.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVecOtplacenoBrojrata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVecOtplacenoBrojrata.Location = New System.Drawing.Point(348, 502)
        Me.lblVecOtplacenoBrojrata.Name = "lblVecOtplacenoBrojrata"
        Me.lblVecOtplacenoBrojrata.Size = New System.Drawing.Size(207, 23)
        Me.lblVecOtplacenoBrojrata.TabIndex = 249
        Me.lblVecOtplacenoBrojrata.Tag = "labelBROJRATAOBUSTAVE"
        Me.lblVecOtplacenoBrojrata.Text = "Broj otplaćenih rata (DOS):"
        '
        'lblVecotplacenoUkupniiznos
        '
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblVecotplacenoUkupniiznos.Appearance = Appearance49
        Me.lblVecotplacenoUkupniiznos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVecotplacenoUkupniiznos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVecotplacenoUkupniiznos.Location = New System.Drawing.Point(348, 532)
        Me.lblVecotplacenoUkupniiznos.Name = "lblVecotplacenoUkupniiznos"
        Me.lblVecotplacenoUkupniiznos.Size = New System.Drawing.Size(207, 23)
        Me.lblVecotplacenoUkupniiznos.TabIndex = 250
        Me.lblVecotplacenoUkupniiznos.Tag = "labelBROJRATAOBUSTAVE"
        Me.lblVecotplacenoUkupniiznos.Text = "Otplaćeni iznos (DOS):"
        '
        'ucboValute
        '
        Appearance50.TextHAlign = Infragistics.Win.HAlign.Center
        Me.ucboValute.ButtonAppearance = Appearance50
        Appearance51.TextHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance51
        EditorButton2.Text = "..."
        Me.ucboValute.ButtonsRight.Add(EditorButton2)
        Me.ucboValute.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboValute.DataMember = "valute"
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboValute.DisplayLayout.Appearance = Appearance52
        Me.ucboValute.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboValute.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboValute.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboValute.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.ucboValute.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboValute.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.ucboValute.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboValute.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboValute.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.SystemColors.Highlight
        Appearance57.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboValute.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.ucboValute.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboValute.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Me.ucboValute.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboValute.DisplayLayout.Override.CellAppearance = Appearance59
        Me.ucboValute.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboValute.DisplayLayout.Override.CellPadding = 0
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboValute.DisplayLayout.Override.GroupByRowAppearance = Appearance60
        Appearance61.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ucboValute.DisplayLayout.Override.HeaderAppearance = Appearance61
        Me.ucboValute.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboValute.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.ucboValute.DisplayLayout.Override.RowAppearance = Appearance62
        Me.ucboValute.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboValute.DisplayLayout.Override.TemplateAddRowAppearance = Appearance63
        Me.ucboValute.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboValute.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboValute.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboValute.DisplayMember = "idvaluta"
        Me.ucboValute.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ucboValute.DropDownWidth = 400
        Me.ucboValute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboValute.LimitToList = True
        Me.ucboValute.Location = New System.Drawing.Point(560, 562)
        Me.ucboValute.MaxDropDownItems = 20
        Me.ucboValute.Name = "ucboValute"
        Me.ucboValute.Size = New System.Drawing.Size(104, 22)
        Me.ucboValute.TabIndex = 21
        Me.ucboValute.ValueMember = "IDvaluta"
        '
        'lblNazivValute
        '
        Me.lblNazivValute.Location = New System.Drawing.Point(6, 354)
        Me.lblNazivValute.Name = "lblNazivValute"
        Me.lblNazivValute.Size = New System.Drawing.Size(668, 23)
        Me.lblNazivValute.TabIndex = 256
        '
        'optPostotna
        '
        Me.optPostotna.AutoCheck = False
        Me.optPostotna.Location = New System.Drawing.Point(6, 390)
        Me.optPostotna.Name = "optPostotna"
        Me.optPostotna.TabIndex = 257
        Me.optPostotna.Text = "Postotna"
        '
        'optFiksna
        '
        Me.optFiksna.AutoCheck = False
        Me.optFiksna.Location = New System.Drawing.Point(166, 390)
        Me.optFiksna.Name = "optFiksna"
        Me.optFiksna.TabIndex = 258
        Me.optFiksna.Text = "Fiksna"
        '
        'optKreditna
        '
        Me.optKreditna.AutoCheck = False
        Me.optKreditna.Location = New System.Drawing.Point(346, 388)
        Me.optKreditna.Name = "optKreditna"
        Me.optKreditna.TabIndex = 259
        Me.optKreditna.Text = "Kreditna"
        '
        'lblvaluta
        '
        Appearance64.ForeColor = System.Drawing.Color.Black
        Appearance64.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblvaluta.Appearance = Appearance64
        Me.lblvaluta.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblvaluta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblvaluta.Location = New System.Drawing.Point(348, 562)
        Me.lblvaluta.Name = "lblvaluta"
        Me.lblvaluta.Size = New System.Drawing.Size(207, 23)
        Me.lblvaluta.TabIndex = 260
        Me.lblvaluta.Tag = "labelIZNOSOBUSTAVE"
        Me.lblvaluta.Text = "Valuta kredita:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(656, 110)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 265
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Visible = False
        '
        'MOOBUSTAVA
        '
        Appearance65.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance65.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MOOBUSTAVA.Appearance = Appearance65
        Me.MOOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MOOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MOOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MOOBUSTAVA.Location = New System.Drawing.Point(220, 78)
        Me.MOOBUSTAVA.MaxLength = 2
        Me.MOOBUSTAVA.Name = "MOOBUSTAVA"
        Me.MOOBUSTAVA.Size = New System.Drawing.Size(42, 21)
        Me.MOOBUSTAVA.TabIndex = 3
        Me.MOOBUSTAVA.Tag = "MOOBUSTAVA"
        '
        'POOBUSTAVA
        '
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance66.ForeColor = System.Drawing.Color.MidnightBlue
        Me.POOBUSTAVA.Appearance = Appearance66
        Me.POOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.POOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.POOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.POOBUSTAVA.Location = New System.Drawing.Point(220, 102)
        Me.POOBUSTAVA.MaxLength = 22
        Me.POOBUSTAVA.Name = "POOBUSTAVA"
        Me.POOBUSTAVA.Size = New System.Drawing.Size(214, 21)
        Me.POOBUSTAVA.TabIndex = 4
        Me.POOBUSTAVA.Tag = "POOBUSTAVA"
        '
        'MZOBUSTAVA
        '
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance67.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MZOBUSTAVA.Appearance = Appearance67
        Me.MZOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MZOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.MZOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MZOBUSTAVA.Location = New System.Drawing.Point(220, 124)
        Me.MZOBUSTAVA.MaxLength = 2
        Me.MZOBUSTAVA.Name = "MZOBUSTAVA"
        Me.MZOBUSTAVA.Size = New System.Drawing.Size(42, 21)
        Me.MZOBUSTAVA.TabIndex = 5
        Me.MZOBUSTAVA.Tag = "MZOBUSTAVA"
        '
        'PZOBUSTAVA
        '
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance68.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PZOBUSTAVA.Appearance = Appearance68
        Me.PZOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PZOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PZOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.PZOBUSTAVA.Location = New System.Drawing.Point(220, 144)
        Me.PZOBUSTAVA.MaxLength = 22
        Me.PZOBUSTAVA.Name = "PZOBUSTAVA"
        Me.PZOBUSTAVA.Size = New System.Drawing.Size(214, 21)
        Me.PZOBUSTAVA.TabIndex = 6
        Me.PZOBUSTAVA.Tag = "PZOBUSTAVA"
        '
        'SIFRAOPISAPLACANJAOBUSTAVA
        '
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance69.ForeColor = System.Drawing.Color.MidnightBlue
        Me.SIFRAOPISAPLACANJAOBUSTAVA.Appearance = Appearance69
        Me.SIFRAOPISAPLACANJAOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.SIFRAOPISAPLACANJAOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SIFRAOPISAPLACANJAOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.SIFRAOPISAPLACANJAOBUSTAVA.Location = New System.Drawing.Point(220, 276)
        Me.SIFRAOPISAPLACANJAOBUSTAVA.MaxLength = 2
        Me.SIFRAOPISAPLACANJAOBUSTAVA.Name = "SIFRAOPISAPLACANJAOBUSTAVA"
        Me.SIFRAOPISAPLACANJAOBUSTAVA.Size = New System.Drawing.Size(42, 21)
        Me.SIFRAOPISAPLACANJAOBUSTAVA.TabIndex = 12
        Me.SIFRAOPISAPLACANJAOBUSTAVA.Tag = "SIFRAOPISAPLACANJAOBUSTAVA"
        '
        'OPISPLACANJAOBUSTAVA
        '
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OPISPLACANJAOBUSTAVA.Appearance = Appearance70
        Me.OPISPLACANJAOBUSTAVA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.OPISPLACANJAOBUSTAVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.OPISPLACANJAOBUSTAVA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.OPISPLACANJAOBUSTAVA.Location = New System.Drawing.Point(220, 300)
        Me.OPISPLACANJAOBUSTAVA.MaxLength = 36
        Me.OPISPLACANJAOBUSTAVA.Name = "OPISPLACANJAOBUSTAVA"
        Me.OPISPLACANJAOBUSTAVA.Size = New System.Drawing.Size(359, 21)
        Me.OPISPLACANJAOBUSTAVA.TabIndex = 13
        Me.OPISPLACANJAOBUSTAVA.Tag = "OPISPLACANJAOBUSTAVA"
        '
        'datumugovora
        '
        Me.datumugovora.Location = New System.Drawing.Point(220, 326)
        Me.datumugovora.Name = "datumugovora"
        Me.datumugovora.TabIndex = 270
        Me.datumugovora.Visible = False
        '
        'UltraLabel2
        '
        Appearance71.ForeColor = System.Drawing.Color.Black
        Appearance71.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel2.Appearance = Appearance71
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 326)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(207, 23)
        Me.UltraLabel2.TabIndex = 271
        Me.UltraLabel2.Tag = "labelOPISPLACANJAOBUSTAVA"
        Me.UltraLabel2.Text = "Datum ugovora:"
        Me.UltraLabel2.Visible = False
        '
        'KASA
        '
        Appearance72.ForeColor = System.Drawing.Color.Black
        Appearance72.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.KASA.Appearance = Appearance72
        Me.KASA.BackColorInternal = System.Drawing.Color.Transparent
        Me.KASA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KASA.Location = New System.Drawing.Point(166, 442)
        Me.KASA.Name = "KASA"
        Me.KASA.Size = New System.Drawing.Size(80, 23)
        Me.KASA.TabIndex = 277
        Me.KASA.Tag = "labelIZNOSOBUSTAVE"
        Me.KASA.Text = "Isplaćeno:"
        '
        'kasaedit
        '
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance73.ForeColor = System.Drawing.Color.MidnightBlue
        Me.kasaedit.Appearance = Appearance73
        Me.kasaedit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.kasaedit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.kasaedit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.kasaedit.Location = New System.Drawing.Point(248, 444)
        Me.kasaedit.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.kasaedit.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.kasaedit.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.kasaedit.Name = "kasaedit"
        Me.kasaedit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.kasaedit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.kasaedit.Size = New System.Drawing.Size(96, 21)
        Me.kasaedit.TabIndex = 276
        Me.kasaedit.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.kasaedit.Tag = "IZNOSOBUSTAVE"
        '
        'txtSALDODOS
        '
        Appearance74.ForeColor = System.Drawing.Color.Black
        Appearance74.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.txtSALDODOS.Appearance = Appearance74
        Me.txtSALDODOS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSALDODOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSALDODOS.Location = New System.Drawing.Point(148, 468)
        Me.txtSALDODOS.Name = "txtSALDODOS"
        Me.txtSALDODOS.Size = New System.Drawing.Size(98, 23)
        Me.txtSALDODOS.TabIndex = 283
        Me.txtSALDODOS.Tag = "labelIZNOSOBUSTAVE"
        Me.txtSALDODOS.Text = "Saldo iz DOS-a:"
        '
        'saldodos
        '
        Appearance75.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance75.ForeColor = System.Drawing.Color.MidnightBlue
        Me.saldodos.Appearance = Appearance75
        Me.saldodos.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.saldodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.saldodos.ForeColor = System.Drawing.Color.MidnightBlue
        Me.saldodos.Location = New System.Drawing.Point(248, 470)
        Me.saldodos.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.saldodos.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.saldodos.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.saldodos.Name = "saldodos"
        Me.saldodos.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.saldodos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.saldodos.Size = New System.Drawing.Size(96, 21)
        Me.saldodos.TabIndex = 282
        Me.saldodos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.saldodos.Tag = "IZNOSOBUSTAVE"
        '
        'lblPoziv
        '
        Appearance76.ForeColor = System.Drawing.Color.Black
        Appearance76.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblPoziv.Appearance = Appearance76
        Me.lblPoziv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPoziv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPoziv.Location = New System.Drawing.Point(384, 326)
        Me.lblPoziv.Name = "lblPoziv"
        Me.lblPoziv.Size = New System.Drawing.Size(171, 23)
        Me.lblPoziv.TabIndex = 288
        Me.lblPoziv.Tag = ""
        Me.lblPoziv.Text = "Poziv na broj za (HZZO) Disketu:"
        '
        'pozivNaBrojZaDisketu
        '
        Me.pozivNaBrojZaDisketu.Location = New System.Drawing.Point(558, 328)
        Me.pozivNaBrojZaDisketu.Name = "pozivNaBrojZaDisketu"
        Me.pozivNaBrojZaDisketu.Size = New System.Drawing.Size(112, 20)
        Me.pozivNaBrojZaDisketu.TabIndex = 289
        Me.pozivNaBrojZaDisketu.Text = ""
        '
        'frmRadnikObustaveUnos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(682, 592)
        Me.Controls.Add(Me.pozivNaBrojZaDisketu)
        Me.Controls.Add(Me.lblPoziv)
        Me.Controls.Add(Me.txtSALDODOS)
        Me.Controls.Add(Me.saldodos)
        Me.Controls.Add(Me.KASA)
        Me.Controls.Add(Me.kasaedit)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.datumugovora)
        Me.Controls.Add(Me.SIFRAOPISAPLACANJAOBUSTAVA)
        Me.Controls.Add(Me.OPISPLACANJAOBUSTAVA)
        Me.Controls.Add(Me.MOOBUSTAVA)
        Me.Controls.Add(Me.POOBUSTAVA)
        Me.Controls.Add(Me.MZOBUSTAVA)
        Me.Controls.Add(Me.PZOBUSTAVA)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblvaluta)
        Me.Controls.Add(Me.optKreditna)
        Me.Controls.Add(Me.optFiksna)
        Me.Controls.Add(Me.optPostotna)
        Me.Controls.Add(Me.lblNazivValute)
        Me.Controls.Add(Me.ucboValute)
        Me.Controls.Add(Me.lblVecotplacenoUkupniiznos)
        Me.Controls.Add(Me.lblVecOtplacenoBrojrata)
        Me.Controls.Add(Me.lblukupniznoskredita)
        Me.Controls.Add(Me.txtZADVECOTPLACENOUKUPNIIZNOS)
        Me.Controls.Add(Me.txtZADVECOTPLACENOBROJRATA)
        Me.Controls.Add(Me.txtZADUKUPNIZNOSKREDITA)
        Me.Controls.Add(Me.lblNaziv)
        Me.Controls.Add(Me.btnFocus)
        Me.Controls.Add(Me.label1MOOBUSTAVA)
        Me.Controls.Add(Me.label1POOBUSTAVA)
        Me.Controls.Add(Me.label1MZOBUSTAVA)
        Me.Controls.Add(Me.label1PZOBUSTAVA)
        Me.Controls.Add(Me.label1VBDIOBUSTAVA)
        Me.Controls.Add(Me.textVBDIOBUSTAVA)
        Me.Controls.Add(Me.label1ZRNOBUSTAVA)
        Me.Controls.Add(Me.textZRNOBUSTAVA)
        Me.Controls.Add(Me.label1PRIMATELJOBUSTAVA1)
        Me.Controls.Add(Me.textPRIMATELJOBUSTAVA1)
        Me.Controls.Add(Me.label1PRIMATELJOBUSTAVA2)
        Me.Controls.Add(Me.textPRIMATELJOBUSTAVA2)
        Me.Controls.Add(Me.label1PRIMATELJOBUSTAVA3)
        Me.Controls.Add(Me.textPRIMATELJOBUSTAVA3)
        Me.Controls.Add(Me.label1SIFRAOPISAPLACANJAOBUSTAVA)
        Me.Controls.Add(Me.label1OPISPLACANJAOBUSTAVA)
        Me.Controls.Add(Me.label1POSTOTAKOBUSTAVE)
        Me.Controls.Add(Me.textPOSTOTAKOBUSTAVE)
        Me.Controls.Add(Me.label1IZNOSOBUSTAVE)
        Me.Controls.Add(Me.textIZNOSOBUSTAVE)
        Me.Controls.Add(Me.label1IZNOSUVALUTI)
        Me.Controls.Add(Me.textIZNOSUVALUTI)
        Me.Controls.Add(Me.label1BROJRATAOBUSTAVE)
        Me.Controls.Add(Me.textBROJRATAOBUSTAVE)
        Me.Controls.Add(Me.ucboSifra)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.label1NAZIVELEMENT)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmRadnikObustaveUnos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radnik - unos obustave"
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVBDIOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textZRNOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPRIMATELJOBUSTAVA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPRIMATELJOBUSTAVA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPRIMATELJOBUSTAVA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPOSTOTAKOBUSTAVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIZNOSOBUSTAVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textIZNOSUVALUTI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textBROJRATAOBUSTAVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZADUKUPNIZNOSKREDITA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZADVECOTPLACENOBROJRATA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZADVECOTPLACENOUKUPNIIZNOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboValute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MOOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MZOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PZOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIFRAOPISAPLACANJAOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OPISPLACANJAOBUSTAVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datumugovora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kasaedit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.saldodos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region


End Class
