Option Strict On
Option Explicit On

Imports NetAdvantage
Namespace Global.ZalbeNex
Partial Class frmObracunElementUnos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected WithEvents label1IDVRSTAELEMENTA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents label1NAZIVVRSTAELEMENT As Infragistics.Win.Misc.UltraLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("spremi")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("zatvori")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("spremi")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracunElementUnos))
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("zatvori")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RAZDOBLJESESMIJEPREKLAPATI")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZBRAJASATEUFONDSATI")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAELEMENT")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAELEMENT")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTAVLJAMZPZSVIMVIRMANIMA")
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
        Me.lblNazEle = New Infragistics.Win.Misc.UltraLabel
        Me.label1IDVRSTAELEMENTA = New Infragistics.Win.Misc.UltraLabel
        Me.label1NAZIVVRSTAELEMENT = New Infragistics.Win.Misc.UltraLabel
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.lblSifEle = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.lblNaziv = New Infragistics.Win.Misc.UltraLabel
        Me.udteOdDatuma = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.udteDoDatuma = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.unueBrojSati = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueSatnica = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unuePostotak = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unueIznos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.btnFocus = New System.Windows.Forms.Button
        Me.ElementDataSet1 = New ZalbeNex.ELEMENTDataSet
        Me.ucboSifra = New Infragistics.Win.UltraWinGrid.UltraCombo
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udteOdDatuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udteDoDatuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueBrojSati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueSatnica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unuePostotak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unueIznos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNazEle
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblNazEle.Appearance = Appearance1
        Me.lblNazEle.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNazEle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazEle.Location = New System.Drawing.Point(8, 56)
        Me.lblNazEle.Name = "lblNazEle"
        Me.lblNazEle.Size = New System.Drawing.Size(171, 23)
        Me.lblNazEle.TabIndex = 2
        Me.lblNazEle.Tag = ""
        Me.lblNazEle.Text = "Naziv elementa:"
        '
        'label1IDVRSTAELEMENTA
        '
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.TextVAlignAsString = "Middle"
        Me.label1IDVRSTAELEMENTA.Appearance = Appearance50
        Me.label1IDVRSTAELEMENTA.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1IDVRSTAELEMENTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1IDVRSTAELEMENTA.Location = New System.Drawing.Point(8, 80)
        Me.label1IDVRSTAELEMENTA.Name = "label1IDVRSTAELEMENTA"
        Me.label1IDVRSTAELEMENTA.Size = New System.Drawing.Size(171, 23)
        Me.label1IDVRSTAELEMENTA.TabIndex = 4
        Me.label1IDVRSTAELEMENTA.Tag = ""
        Me.label1IDVRSTAELEMENTA.Text = "Od datuma:"
        '
        'label1NAZIVVRSTAELEMENT
        '
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextVAlignAsString = "Middle"
        Me.label1NAZIVVRSTAELEMENT.Appearance = Appearance51
        Me.label1NAZIVVRSTAELEMENT.BackColorInternal = System.Drawing.Color.Transparent
        Me.label1NAZIVVRSTAELEMENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.label1NAZIVVRSTAELEMENT.Location = New System.Drawing.Point(8, 104)
        Me.label1NAZIVVRSTAELEMENT.Name = "label1NAZIVVRSTAELEMENT"
        Me.label1NAZIVVRSTAELEMENT.Size = New System.Drawing.Size(171, 23)
        Me.label1NAZIVVRSTAELEMENT.TabIndex = 6
        Me.label1NAZIVVRSTAELEMENT.Tag = ""
        Me.label1NAZIVVRSTAELEMENT.Text = "Do datuma:"
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.LockToolbars = True
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        UltraToolbar1.Text = "Main"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7})
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance3.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool12.SharedProps.Caption = "F3 - Spremi"
        ButtonTool12.SharedProps.CustomizerCaption = "Save and Close"
        Appearance4.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool13.SharedProps.Caption = "Esc - &Zatvori"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13})
        '
        '_Form_Toolbars_Dock_Area_Top
        '
        Me._Form_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form_Toolbars_Dock_Area_Top.Name = "_Form_Toolbars_Dock_Area_Top"
        Me._Form_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(664, 25)
        Me._Form_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Bottom
        '
        Me._Form_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 230)
        Me._Form_Toolbars_Dock_Area_Bottom.Name = "_Form_Toolbars_Dock_Area_Bottom"
        Me._Form_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(664, 0)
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
        Me._Form_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 205)
        Me._Form_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form_Toolbars_Dock_Area_Right
        '
        Me._Form_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(664, 25)
        Me._Form_Toolbars_Dock_Area_Right.Name = "_Form_Toolbars_Dock_Area_Right"
        Me._Form_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 205)
        Me._Form_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'lblSifEle
        '
        Appearance52.ForeColor = System.Drawing.Color.Black
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblSifEle.Appearance = Appearance52
        Me.lblSifEle.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSifEle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSifEle.Location = New System.Drawing.Point(8, 32)
        Me.lblSifEle.Name = "lblSifEle"
        Me.lblSifEle.Size = New System.Drawing.Size(171, 23)
        Me.lblSifEle.TabIndex = 0
        Me.lblSifEle.Tag = ""
        Me.lblSifEle.Text = "Šifra elementa:"
        '
        'UltraLabel2
        '
        Appearance53.ForeColor = System.Drawing.Color.Black
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance53
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 128)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Broj sati:"
        '
        'UltraLabel3
        '
        Appearance54.ForeColor = System.Drawing.Color.Black
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance54
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 152)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Satnica:"
        '
        'UltraLabel4
        '
        Appearance55.ForeColor = System.Drawing.Color.Black
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance55
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(8, 176)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel4.TabIndex = 12
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Postotak:"
        '
        'UltraLabel5
        '
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance56
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 200)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(171, 23)
        Me.UltraLabel5.TabIndex = 14
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Iznos:"
        '
        'lblNaziv
        '
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblNaziv.Appearance = Appearance57
        Me.lblNaziv.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblNaziv.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lblNaziv.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNaziv.Location = New System.Drawing.Point(184, 56)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(450, 22)
        Me.lblNaziv.TabIndex = 3
        Me.lblNaziv.Tag = "NAZIVELEMENT"
        '
        'udteOdDatuma
        '
        Me.udteOdDatuma.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.udteOdDatuma.Location = New System.Drawing.Point(184, 82)
        Me.udteOdDatuma.Name = "udteOdDatuma"
        Me.udteOdDatuma.Size = New System.Drawing.Size(90, 21)
        Me.udteOdDatuma.TabIndex = 5
        '
        'udteDoDatuma
        '
        Me.udteDoDatuma.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.udteDoDatuma.Location = New System.Drawing.Point(184, 106)
        Me.udteDoDatuma.Name = "udteDoDatuma"
        Me.udteDoDatuma.Size = New System.Drawing.Size(90, 21)
        Me.udteDoDatuma.TabIndex = 7
        '
        'unueBrojSati
        '
        Me.unueBrojSati.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueBrojSati.FormatString = "#,##0.00"
        Me.unueBrojSati.Location = New System.Drawing.Point(184, 130)
        Me.unueBrojSati.MaskInput = "nnnn.nn"
        Me.unueBrojSati.Name = "unueBrojSati"
        Me.unueBrojSati.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueBrojSati.Size = New System.Drawing.Size(90, 21)
        Me.unueBrojSati.TabIndex = 9
        Me.unueBrojSati.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unueSatnica
        '
        Me.unueSatnica.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueSatnica.FormatString = "#,##0.00000000"
        Me.unueSatnica.Location = New System.Drawing.Point(184, 154)
        Me.unueSatnica.MaskInput = "nnnnnnnn.nnnnnnnn"
        Me.unueSatnica.Name = "unueSatnica"
        Me.unueSatnica.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueSatnica.Size = New System.Drawing.Size(90, 21)
        Me.unueSatnica.TabIndex = 11
        Me.unueSatnica.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unuePostotak
        '
        Me.unuePostotak.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unuePostotak.FormatString = "#,#####0.00000"
        Me.unuePostotak.Location = New System.Drawing.Point(184, 178)
        Me.unuePostotak.MaskInput = "nnnn.nnnnn"
        Me.unuePostotak.Name = "unuePostotak"
        Me.unuePostotak.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unuePostotak.Size = New System.Drawing.Size(90, 21)
        Me.unuePostotak.TabIndex = 13
        Me.unuePostotak.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.unuePostotak.Value = 13
        '
        'unueIznos
        '
        Me.unueIznos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.unueIznos.FormatString = "#,##0.00"
        Me.unueIznos.Location = New System.Drawing.Point(184, 202)
        Me.unueIznos.MaskInput = "nnnnnnnnnn.nn"
        Me.unueIznos.Name = "unueIznos"
        Me.unueIznos.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unueIznos.Size = New System.Drawing.Size(90, 21)
        Me.unueIznos.TabIndex = 15
        Me.unueIznos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'btnFocus
        '
        Me.btnFocus.Location = New System.Drawing.Point(-100, 116)
        Me.btnFocus.Name = "btnFocus"
        Me.btnFocus.Size = New System.Drawing.Size(4, 0)
        Me.btnFocus.TabIndex = 20
        Me.btnFocus.TabStop = False
        Me.btnFocus.Text = "Button1"
        '
        'ElementDataSet1
        '
        Me.ElementDataSet1.DataSetName = "ELEMENTDataSet"
        Me.ElementDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.ElementDataSet1.Namespace = "http://www.tempuri.org/ELEMENT"
        '
        'ucboSifra
        '
        Appearance58.TextHAlignAsString = "Center"
        Me.ucboSifra.ButtonAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Center"
        EditorButton4.Appearance = Appearance59
        EditorButton4.Text = "..."
        Me.ucboSifra.ButtonsRight.Add(EditorButton4)
        Me.ucboSifra.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboSifra.DataSource = Me.ElementDataSet1.ELEMENT
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboSifra.DisplayLayout.Appearance = Appearance63
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 60
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.Width = 200
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 4
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 5
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 7
        UltraGridColumn14.Header.VisiblePosition = 6
        UltraGridColumn15.Header.VisiblePosition = 8
        UltraGridColumn2.Header.VisiblePosition = 9
        UltraGridColumn3.Header.VisiblePosition = 10
        UltraGridColumn4.Header.VisiblePosition = 11
        UltraGridColumn5.Header.VisiblePosition = 12
        UltraGridColumn6.Header.VisiblePosition = 13
        UltraGridColumn7.Header.VisiblePosition = 14
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn16})
        Me.ucboSifra.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboSifra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboSifra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.ucboSifra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboSifra.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.ucboSifra.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboSifra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboSifra.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboSifra.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.ucboSifra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboSifra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboSifra.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ucboSifra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboSifra.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboSifra.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance17.TextHAlignAsString = "Left"
        Me.ucboSifra.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.ucboSifra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboSifra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ucboSifra.DisplayLayout.Override.RowAppearance = Appearance18
        Me.ucboSifra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboSifra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.ucboSifra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboSifra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboSifra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboSifra.DisplayMember = "IDELEMENT"
        Me.ucboSifra.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ucboSifra.DropDownWidth = 400
        Me.ucboSifra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ucboSifra.LimitToList = True
        Me.ucboSifra.Location = New System.Drawing.Point(184, 32)
        Me.ucboSifra.MaxDropDownItems = 20
        Me.ucboSifra.Name = "ucboSifra"
        Me.ucboSifra.Size = New System.Drawing.Size(88, 22)
        Me.ucboSifra.TabIndex = 1
        Me.ucboSifra.ValueMember = "IDELEMENT"
        '
        'frmObracunElementUnos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(664, 230)
        Me.Controls.Add(Me.ucboSifra)
        Me.Controls.Add(Me.btnFocus)
        Me.Controls.Add(Me.unueIznos)
        Me.Controls.Add(Me.unuePostotak)
        Me.Controls.Add(Me.unueSatnica)
        Me.Controls.Add(Me.unueBrojSati)
        Me.Controls.Add(Me.udteDoDatuma)
        Me.Controls.Add(Me.udteOdDatuma)
        Me.Controls.Add(Me.lblNaziv)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.lblSifEle)
        Me.Controls.Add(Me.lblNazEle)
        Me.Controls.Add(Me.label1IDVRSTAELEMENTA)
        Me.Controls.Add(Me.label1NAZIVVRSTAELEMENT)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmObracunElementUnos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obračun plaće - unos elementa"
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteOdDatuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udteDoDatuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueBrojSati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueSatnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unuePostotak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unueIznos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ElementDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Protected WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents udteOdDatuma As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents udteDoDatuma As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents unueBrojSati As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueSatnica As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unuePostotak As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unueIznos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents lblNaziv As Infragistics.Win.Misc.UltraLabel
    Public WithEvents lblNazEle As Infragistics.Win.Misc.UltraLabel
    Public WithEvents lblSifEle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnFocus As System.Windows.Forms.Button
    Friend WithEvents ElementDataSet1 As ZalbeNex.ELEMENTDataSet
    Friend WithEvents ucboSifra As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
End Namespace
