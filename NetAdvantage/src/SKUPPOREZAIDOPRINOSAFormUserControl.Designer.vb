Partial Class SKUPPOREZAIDOPRINOSAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected layoutManagerformSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraGridBagLayoutManager
    Protected WithEvents label1IDSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDSKUPPOREZAIDOPRINOSA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVSKUPPOREZAIDOPRINOSA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVSKUPPOREZAIDOPRINOSA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents tabtabGrids As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Protected WithEvents tabPagePorezi As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents grdLevelSKUPPOREZAIDOPRINOSA1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Protected WithEvents tabPageDoprinosi As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents grdLevelSKUPPOREZAIDOPRINOSA2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private dsSKUPPOREZAIDOPRINOSADataSet1 As ZalbeNex.SKUPPOREZAIDOPRINOSADataSet

    'UserControl overrides dispose to clean up the component list.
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

    Private Form_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dateCB As System.Windows.Forms.DateTimePicker

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SKUPPOREZAIDOPRINOSA1", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSKUPPOREZAIDOPRINOSA")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPOREZ")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPOREZ")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POREZMJESECNO")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPAPOREZA")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOPOREZ")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POPOREZ")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZPOREZ")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZPOREZ")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJPOREZ1")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJPOREZ2")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAPOREZ")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAPOREZ")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SKUPPOREZAIDOPRINOSA2", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDSKUPPOREZAIDOPRINOSA")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOPRINOS")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDOPRINOS")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTADOPRINOS")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTADOPRINOS")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODOPRINOS")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PODOPRINOS")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZDOPRINOS")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZDOPRINOS")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJDOPRINOS1")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJDOPRINOS2")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJADOPRINOS")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJADOPRINOS")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIDOPRINOS")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNDOPRINOS")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MINDOPRINOS")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXDOPRINOS")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SKUPPOREZAIDOPRINOSAFormUserControl))
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint2 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridBagConstraint4 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim GridBagConstraint5 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.tabPagePorezi = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLevelSKUPPOREZAIDOPRINOSA1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsSKUPPOREZAIDOPRINOSADataSet1 = New ZalbeNex.SKUPPOREZAIDOPRINOSADataSet
        Me.tabPageDoprinosi = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLevelSKUPPOREZAIDOPRINOSA2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dateCB = New System.Windows.Forms.DateTimePicker
        Me.label1IDSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDSKUPPOREZAIDOPRINOSA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVSKUPPOREZAIDOPRINOSA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.tabtabGrids = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA = New Infragistics.Win.Misc.UltraGridBagLayoutManager(Me.components)
        Me.tabPagePorezi.SuspendLayout()
        CType(Me.grdLevelSKUPPOREZAIDOPRINOSA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSKUPPOREZAIDOPRINOSADataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageDoprinosi.SuspendLayout()
        CType(Me.grdLevelSKUPPOREZAIDOPRINOSA2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form_Fill_Panel.SuspendLayout()
        CType(Me.textIDSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNAZIVSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabtabGrids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabtabGrids.SuspendLayout()
        CType(Me.layoutManagerformSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPagePorezi
        '
        Me.tabPagePorezi.Controls.Add(Me.grdLevelSKUPPOREZAIDOPRINOSA1)
        Me.errorProviderValidator1.SetDisplayName(Me.tabPagePorezi, "")
        Me.tabPagePorezi.Location = New System.Drawing.Point(1, 23)
        Me.tabPagePorezi.Name = "tabPagePorezi"
        Me.errorProviderValidator1.SetRegularExpression(Me.tabPagePorezi, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.tabPagePorezi, "")
        Me.errorProviderValidator1.SetRequired(Me.tabPagePorezi, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.tabPagePorezi, "")
        Me.tabPagePorezi.Size = New System.Drawing.Size(803, 220)
        '
        'grdLevelSKUPPOREZAIDOPRINOSA1
        '
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DataMember = "SKUPPOREZAIDOPRINOSA1"
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DataSource = Me.dsSKUPPOREZAIDOPRINOSADataSet1
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance1.TextHAlignAsString = "Left"
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance2
        UltraGridColumn1.Format = ""
        Appearance3.BackColor = System.Drawing.Color.MidnightBlue
        Appearance3.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn1.Header.Appearance = Appearance3
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Width = 205
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance4
        UltraGridColumn2.Format = ""
        Appearance5.BackColor = System.Drawing.Color.MidnightBlue
        Appearance5.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn2.Header.Appearance = Appearance5
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Width = 83
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn3.CellAppearance = Appearance6
        UltraGridColumn3.Format = ""
        Appearance7.BackColor = System.Drawing.Color.MidnightBlue
        Appearance7.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn3.Header.Appearance = Appearance7
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 421
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance8
        UltraGridColumn4.Format = "F2"
        Appearance9.BackColor = System.Drawing.Color.MidnightBlue
        Appearance9.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn4.Header.Appearance = Appearance9
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Width = 190
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance10.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance10
        UltraGridColumn5.Format = "F2"
        Appearance11.BackColor = System.Drawing.Color.MidnightBlue
        Appearance11.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn5.Header.Appearance = Appearance11
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.MaskInput = "{LOC}-nn.nn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Width = 86
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance12.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn6.CellAppearance = Appearance12
        UltraGridColumn6.Format = ""
        Appearance13.BackColor = System.Drawing.Color.MidnightBlue
        Appearance13.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn6.Header.Appearance = Appearance13
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 234
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance14.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn7.CellAppearance = Appearance14
        UltraGridColumn7.Format = ""
        Appearance15.BackColor = System.Drawing.Color.MidnightBlue
        Appearance15.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn7.Header.Appearance = Appearance15
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 317
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance16.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn8.CellAppearance = Appearance16
        UltraGridColumn8.Format = ""
        Appearance17.BackColor = System.Drawing.Color.MidnightBlue
        Appearance17.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn8.Header.Appearance = Appearance17
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Width = 234
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance18.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn9.CellAppearance = Appearance18
        UltraGridColumn9.Format = ""
        Appearance19.BackColor = System.Drawing.Color.MidnightBlue
        Appearance19.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn9.Header.Appearance = Appearance19
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Width = 317
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance20.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn10.CellAppearance = Appearance20
        UltraGridColumn10.Format = ""
        Appearance21.BackColor = System.Drawing.Color.MidnightBlue
        Appearance21.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn10.Header.Appearance = Appearance21
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Width = 213
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance22.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn11.CellAppearance = Appearance22
        UltraGridColumn11.Format = ""
        Appearance23.BackColor = System.Drawing.Color.MidnightBlue
        Appearance23.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn11.Header.Appearance = Appearance23
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Width = 213
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance24.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn12.CellAppearance = Appearance24
        UltraGridColumn12.Format = ""
        Appearance25.BackColor = System.Drawing.Color.MidnightBlue
        Appearance25.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn12.Header.Appearance = Appearance25
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Width = 286
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance26.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn13.CellAppearance = Appearance26
        UltraGridColumn13.Format = ""
        Appearance27.BackColor = System.Drawing.Color.MidnightBlue
        Appearance27.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance27.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn13.Header.Appearance = Appearance27
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.Width = 379
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13})
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.FontData.SizeInPoints = 9.0!
        Appearance28.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.MidnightBlue
        Appearance29.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance29
        Appearance30.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.CadetBlue
        Appearance31.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance31
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance32.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance32.ForeColor = System.Drawing.Color.LightSteelBlue
        Appearance32.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.CaptionAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.LightBlue
        Appearance33.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.LightBlue
        Appearance34.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Override.AddRowAppearance = Appearance34
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Appearance35.BackColor = System.Drawing.Color.White
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Override.RowAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.errorProviderValidator1.SetDisplayName(Me.grdLevelSKUPPOREZAIDOPRINOSA1, "")
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.Location = New System.Drawing.Point(0, 0)
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.Name = "grdLevelSKUPPOREZAIDOPRINOSA1"
        Me.errorProviderValidator1.SetRegularExpression(Me.grdLevelSKUPPOREZAIDOPRINOSA1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.grdLevelSKUPPOREZAIDOPRINOSA1, "")
        Me.errorProviderValidator1.SetRequired(Me.grdLevelSKUPPOREZAIDOPRINOSA1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.grdLevelSKUPPOREZAIDOPRINOSA1, "")
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.Size = New System.Drawing.Size(803, 220)
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.TabIndex = 9
        Me.grdLevelSKUPPOREZAIDOPRINOSA1.Tag = "SKUPPOREZAIDOPRINOSA1"
        '
        'dsSKUPPOREZAIDOPRINOSADataSet1
        '
        Me.dsSKUPPOREZAIDOPRINOSADataSet1.DataSetName = "dsSKUPPOREZAIDOPRINOSA"
        Me.dsSKUPPOREZAIDOPRINOSADataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.dsSKUPPOREZAIDOPRINOSADataSet1.Namespace = "http://www.tempuri.org/SKUPPOREZAIDOPRINOSA"
        '
        'tabPageDoprinosi
        '
        Me.tabPageDoprinosi.Controls.Add(Me.grdLevelSKUPPOREZAIDOPRINOSA2)
        Me.errorProviderValidator1.SetDisplayName(Me.tabPageDoprinosi, "")
        Me.tabPageDoprinosi.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabPageDoprinosi.Name = "tabPageDoprinosi"
        Me.errorProviderValidator1.SetRegularExpression(Me.tabPageDoprinosi, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.tabPageDoprinosi, "")
        Me.errorProviderValidator1.SetRequired(Me.tabPageDoprinosi, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.tabPageDoprinosi, "")
        Me.tabPageDoprinosi.Size = New System.Drawing.Size(776, 230)
        '
        'grdLevelSKUPPOREZAIDOPRINOSA2
        '
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DataMember = "SKUPPOREZAIDOPRINOSA2"
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DataSource = Me.dsSKUPPOREZAIDOPRINOSADataSet1
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance37.TextHAlignAsString = "Left"
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Appearance = Appearance37
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance38.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance38.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance38
        UltraGridColumn14.Format = ""
        Appearance39.BackColor = System.Drawing.Color.MidnightBlue
        Appearance39.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance39.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn14.Header.Appearance = Appearance39
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn14.Width = 205
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Appearance40.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance40.TextHAlignAsString = "Right"
        UltraGridColumn15.CellAppearance = Appearance40
        UltraGridColumn15.Format = ""
        Appearance41.BackColor = System.Drawing.Color.MidnightBlue
        Appearance41.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance41.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn15.Header.Appearance = Appearance41
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Width = 101
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance42.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn16.CellAppearance = Appearance42
        UltraGridColumn16.Format = ""
        Appearance43.BackColor = System.Drawing.Color.MidnightBlue
        Appearance43.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn16.Header.Appearance = Appearance43
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.Width = 421
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance44.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance44.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance44
        UltraGridColumn17.Format = ""
        Appearance45.BackColor = System.Drawing.Color.MidnightBlue
        Appearance45.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn17.Header.Appearance = Appearance45
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridColumn17.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn17.Width = 138
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance46.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn18.CellAppearance = Appearance46
        UltraGridColumn18.Format = ""
        Appearance47.BackColor = System.Drawing.Color.MidnightBlue
        Appearance47.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance47.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn18.Header.Appearance = Appearance47
        UltraGridColumn18.Header.VisiblePosition = 4
        UltraGridColumn18.Width = 421
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance48.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn19.CellAppearance = Appearance48
        UltraGridColumn19.Format = ""
        Appearance49.BackColor = System.Drawing.Color.MidnightBlue
        Appearance49.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn19.Header.Appearance = Appearance49
        UltraGridColumn19.Header.VisiblePosition = 5
        UltraGridColumn19.Width = 265
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance50.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn20.CellAppearance = Appearance50
        UltraGridColumn20.Format = ""
        Appearance51.BackColor = System.Drawing.Color.MidnightBlue
        Appearance51.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance51.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn20.Header.Appearance = Appearance51
        UltraGridColumn20.Header.VisiblePosition = 6
        UltraGridColumn20.Width = 265
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance52.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn21.CellAppearance = Appearance52
        UltraGridColumn21.Format = ""
        Appearance53.BackColor = System.Drawing.Color.MidnightBlue
        Appearance53.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance53.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn21.Header.Appearance = Appearance53
        UltraGridColumn21.Header.VisiblePosition = 7
        UltraGridColumn21.Width = 265
        UltraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance54.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn22.CellAppearance = Appearance54
        UltraGridColumn22.Format = ""
        Appearance55.BackColor = System.Drawing.Color.MidnightBlue
        Appearance55.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn22.Header.Appearance = Appearance55
        UltraGridColumn22.Header.VisiblePosition = 8
        UltraGridColumn22.Width = 265
        UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance56.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn23.CellAppearance = Appearance56
        UltraGridColumn23.Format = ""
        Appearance57.BackColor = System.Drawing.Color.MidnightBlue
        Appearance57.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance57.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn23.Header.Appearance = Appearance57
        UltraGridColumn23.Header.VisiblePosition = 9
        UltraGridColumn23.Width = 213
        UltraGridColumn24.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance58.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn24.CellAppearance = Appearance58
        UltraGridColumn24.Format = ""
        Appearance59.BackColor = System.Drawing.Color.MidnightBlue
        Appearance59.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance59.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn24.Header.Appearance = Appearance59
        UltraGridColumn24.Header.VisiblePosition = 10
        UltraGridColumn24.Width = 245
        UltraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance60.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn25.CellAppearance = Appearance60
        UltraGridColumn25.Format = ""
        Appearance61.BackColor = System.Drawing.Color.MidnightBlue
        Appearance61.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance61.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn25.Header.Appearance = Appearance61
        UltraGridColumn25.Header.VisiblePosition = 11
        UltraGridColumn25.Width = 317
        UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance62.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn26.CellAppearance = Appearance62
        UltraGridColumn26.Format = ""
        Appearance63.BackColor = System.Drawing.Color.MidnightBlue
        Appearance63.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance63.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn26.Header.Appearance = Appearance63
        UltraGridColumn26.Header.VisiblePosition = 12
        UltraGridColumn26.Width = 379
        UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance64.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn27.CellAppearance = Appearance64
        UltraGridColumn27.Format = ""
        Appearance65.BackColor = System.Drawing.Color.MidnightBlue
        Appearance65.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance65.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn27.Header.Appearance = Appearance65
        UltraGridColumn27.Header.VisiblePosition = 13
        UltraGridColumn27.Width = 172
        UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance66.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        UltraGridColumn28.CellAppearance = Appearance66
        UltraGridColumn28.Format = ""
        Appearance67.BackColor = System.Drawing.Color.MidnightBlue
        Appearance67.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance67.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn28.Header.Appearance = Appearance67
        UltraGridColumn28.Header.VisiblePosition = 14
        UltraGridColumn28.Width = 234
        UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance68.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance68.TextHAlignAsString = "Right"
        UltraGridColumn29.CellAppearance = Appearance68
        UltraGridColumn29.Format = "F2"
        Appearance69.BackColor = System.Drawing.Color.MidnightBlue
        Appearance69.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance69.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn29.Header.Appearance = Appearance69
        UltraGridColumn29.Header.VisiblePosition = 15
        UltraGridColumn29.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn29.Width = 251
        UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance70.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance70.TextHAlignAsString = "Right"
        UltraGridColumn30.CellAppearance = Appearance70
        UltraGridColumn30.Format = "F2"
        Appearance71.BackColor = System.Drawing.Color.MidnightBlue
        Appearance71.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance71.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn30.Header.Appearance = Appearance71
        UltraGridColumn30.Header.VisiblePosition = 16
        UltraGridColumn30.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        UltraGridColumn30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn30.Width = 257
        UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance72.ForeColorDisabled = System.Drawing.Color.MidnightBlue
        Appearance72.TextHAlignAsString = "Right"
        UltraGridColumn31.CellAppearance = Appearance72
        UltraGridColumn31.Format = "F2"
        Appearance73.BackColor = System.Drawing.Color.MidnightBlue
        Appearance73.ForeColor = System.Drawing.Color.WhiteSmoke
        Appearance73.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        UltraGridColumn31.Header.Appearance = Appearance73
        UltraGridColumn31.Header.VisiblePosition = 17
        UltraGridColumn31.MaskInput = "{LOC}-nn.nn"
        UltraGridColumn31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn31.Width = 104
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31})
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.FontData.Name = "Tahoma"
        Appearance74.FontData.SizeInPoints = 9.0!
        Appearance74.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Header.Appearance = Appearance74
        Appearance75.BackColor = System.Drawing.Color.MidnightBlue
        Appearance75.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.HeaderAppearance = Appearance75
        Appearance76.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Override.RowAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.Color.CadetBlue
        Appearance77.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.SelectedRowAppearance = Appearance77
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance78.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance78.ForeColor = System.Drawing.Color.LightSteelBlue
        Appearance78.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.CaptionAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.Color.LightBlue
        Appearance79.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Override.ActiveRowAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.Color.LightBlue
        Appearance80.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Override.AddRowAppearance = Appearance80
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Appearance81.BackColor = System.Drawing.Color.White
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Override.RowAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.Color.White
        Appearance82.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance82
        Me.errorProviderValidator1.SetDisplayName(Me.grdLevelSKUPPOREZAIDOPRINOSA2, "")
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.Location = New System.Drawing.Point(0, 0)
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.Name = "grdLevelSKUPPOREZAIDOPRINOSA2"
        Me.errorProviderValidator1.SetRegularExpression(Me.grdLevelSKUPPOREZAIDOPRINOSA2, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.grdLevelSKUPPOREZAIDOPRINOSA2, "")
        Me.errorProviderValidator1.SetRequired(Me.grdLevelSKUPPOREZAIDOPRINOSA2, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.grdLevelSKUPPOREZAIDOPRINOSA2, "")
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.Size = New System.Drawing.Size(776, 230)
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.TabIndex = 9
        Me.grdLevelSKUPPOREZAIDOPRINOSA2.Tag = "SKUPPOREZAIDOPRINOSA2"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.Label1)
        Me.Form_Fill_Panel.Controls.Add(Me.dateCB)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDSKUPPOREZAIDOPRINOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDSKUPPOREZAIDOPRINOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVSKUPPOREZAIDOPRINOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVSKUPPOREZAIDOPRINOSA)
        Me.Form_Fill_Panel.Controls.Add(Me.tabtabGrids)
        Me.Form_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.errorProviderValidator1.SetDisplayName(Me.Form_Fill_Panel, "")
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.errorProviderValidator1.SetRegularExpression(Me.Form_Fill_Panel, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Form_Fill_Panel, "")
        Me.errorProviderValidator1.SetRequired(Me.Form_Fill_Panel, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.Form_Fill_Panel, "")
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(790, 316)
        Me.Form_Fill_Panel.TabIndex = 0
        '
        'Label1
        '
        Me.errorProviderValidator1.SetDisplayName(Me.Label1, "")
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetIncludeInLayout(Me.Label1, False)
        Me.Label1.Location = New System.Drawing.Point(360, 4)
        Me.Label1.Name = "Label1"
        Me.errorProviderValidator1.SetRegularExpression(Me.Label1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.Label1, "")
        Me.errorProviderValidator1.SetRequired(Me.Label1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.Label1, "")
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Odabrani period"
        '
        'dateCB
        '
        Me.errorProviderValidator1.SetDisplayName(Me.dateCB, "")
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetIncludeInLayout(Me.dateCB, False)
        Me.dateCB.Location = New System.Drawing.Point(488, 0)
        Me.dateCB.Name = "dateCB"
        Me.errorProviderValidator1.SetRegularExpression(Me.dateCB, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.dateCB, "")
        Me.errorProviderValidator1.SetRequired(Me.dateCB, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.dateCB, "")
        Me.dateCB.Size = New System.Drawing.Size(184, 21)
        Me.dateCB.TabIndex = 11
        '
        'label1IDSKUPPOREZAIDOPRINOSA
        '
        Appearance83.ForeColor = System.Drawing.Color.Black
        Appearance83.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        Appearance83.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance83.TextVAlignAsString = "Middle"
        Me.label1IDSKUPPOREZAIDOPRINOSA.Appearance = Appearance83
        Me.label1IDSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1IDSKUPPOREZAIDOPRINOSA, "")
        Me.label1IDSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint1.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        GridBagConstraint1.Insets.Bottom = 1
        GridBagConstraint1.Insets.Left = 3
        GridBagConstraint1.Insets.Right = 5
        GridBagConstraint1.Insets.Top = 1
        GridBagConstraint1.OriginX = 0
        GridBagConstraint1.OriginY = 0
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetGridBagConstraint(Me.label1IDSKUPPOREZAIDOPRINOSA, GridBagConstraint1)
        Me.label1IDSKUPPOREZAIDOPRINOSA.ImageSize = New System.Drawing.Size(7, 10)
        Me.label1IDSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(3, 1)
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetMinimumSize(Me.label1IDSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(159, 23))
        Me.label1IDSKUPPOREZAIDOPRINOSA.Name = "label1IDSKUPPOREZAIDOPRINOSA"
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetPreferredSize(Me.label1IDSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(159, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1IDSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1IDSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1IDSKUPPOREZAIDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1IDSKUPPOREZAIDOPRINOSA, "")
        Me.label1IDSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(159, 23)
        Me.label1IDSKUPPOREZAIDOPRINOSA.TabIndex = 1
        Me.label1IDSKUPPOREZAIDOPRINOSA.Tag = "labelIDSKUPPOREZAIDOPRINOSA"
        Me.label1IDSKUPPOREZAIDOPRINOSA.Text = "Šifra skupine poreza i doprinosa:"
        '
        'textIDSKUPPOREZAIDOPRINOSA
        '
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance84.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textIDSKUPPOREZAIDOPRINOSA.Appearance = Appearance84
        Me.textIDSKUPPOREZAIDOPRINOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textIDSKUPPOREZAIDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsSKUPPOREZAIDOPRINOSADataSet1, "SKUPPOREZAIDOPRINOSA.IDSKUPPOREZAIDOPRINOSA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textIDSKUPPOREZAIDOPRINOSA, "")
        Me.textIDSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textIDSKUPPOREZAIDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint2.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        GridBagConstraint2.Insets.Bottom = 1
        GridBagConstraint2.Insets.Right = 3
        GridBagConstraint2.Insets.Top = 1
        GridBagConstraint2.OriginX = 1
        GridBagConstraint2.OriginY = 0
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetGridBagConstraint(Me.textIDSKUPPOREZAIDOPRINOSA, GridBagConstraint2)
        Me.textIDSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(167, 1)
        Me.textIDSKUPPOREZAIDOPRINOSA.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetMinimumSize(Me.textIDSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(55, 20))
        Me.textIDSKUPPOREZAIDOPRINOSA.Name = "textIDSKUPPOREZAIDOPRINOSA"
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetPreferredSize(Me.textIDSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(55, 20))
        Me.textIDSKUPPOREZAIDOPRINOSA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.errorProviderValidator1.SetRegularExpression(Me.textIDSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textIDSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.textIDSKUPPOREZAIDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textIDSKUPPOREZAIDOPRINOSA, "")
        Me.textIDSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(55, 21)
        Me.textIDSKUPPOREZAIDOPRINOSA.TabIndex = 0
        Me.textIDSKUPPOREZAIDOPRINOSA.Tag = "IDSKUPPOREZAIDOPRINOSA"
        '
        'label1NAZIVSKUPPOREZAIDOPRINOSA
        '
        Appearance85.ForeColor = System.Drawing.Color.Black
        Appearance85.TextVAlignAsString = "Middle"
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Appearance = Appearance85
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.BackColorInternal = System.Drawing.Color.Transparent
        Me.errorProviderValidator1.SetDisplayName(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        GridBagConstraint3.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        GridBagConstraint3.Insets.Bottom = 1
        GridBagConstraint3.Insets.Left = 3
        GridBagConstraint3.Insets.Right = 5
        GridBagConstraint3.Insets.Top = 1
        GridBagConstraint3.OriginX = 0
        GridBagConstraint3.OriginY = 1
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetGridBagConstraint(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, GridBagConstraint3)
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(3, 26)
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetMinimumSize(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(159, 23))
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Name = "label1NAZIVSKUPPOREZAIDOPRINOSA"
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetPreferredSize(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(159, 23))
        Me.errorProviderValidator1.SetRegularExpression(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.label1NAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(159, 23)
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.TabIndex = 1
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Tag = "labelNAZIVSKUPPOREZAIDOPRINOSA"
        Me.label1NAZIVSKUPPOREZAIDOPRINOSA.Text = "Naziv skupine poreza i doprinosa:"
        '
        'textNAZIVSKUPPOREZAIDOPRINOSA
        '
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance86.ForeColor = System.Drawing.Color.MidnightBlue
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.Appearance = Appearance86
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsSKUPPOREZAIDOPRINOSADataSet1, "SKUPPOREZAIDOPRINOSA.NAZIVSKUPPOREZAIDOPRINOSA"))
        Me.errorProviderValidator1.SetDisplayName(Me.textNAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.ForeColor = System.Drawing.Color.MidnightBlue
        GridBagConstraint4.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        GridBagConstraint4.Insets.Bottom = 1
        GridBagConstraint4.Insets.Right = 3
        GridBagConstraint4.Insets.Top = 1
        GridBagConstraint4.OriginX = 1
        GridBagConstraint4.OriginY = 1
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetGridBagConstraint(Me.textNAZIVSKUPPOREZAIDOPRINOSA, GridBagConstraint4)
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.Location = New System.Drawing.Point(167, 26)
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.MaxLength = 50
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetMinimumSize(Me.textNAZIVSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(505, 20))
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.Name = "textNAZIVSKUPPOREZAIDOPRINOSA"
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetPreferredSize(Me.textNAZIVSKUPPOREZAIDOPRINOSA, New System.Drawing.Size(505, 20))
        Me.errorProviderValidator1.SetRegularExpression(Me.textNAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.textNAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.errorProviderValidator1.SetRequired(Me.textNAZIVSKUPPOREZAIDOPRINOSA, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.textNAZIVSKUPPOREZAIDOPRINOSA, "")
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.Size = New System.Drawing.Size(505, 21)
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.TabIndex = 1
        Me.textNAZIVSKUPPOREZAIDOPRINOSA.Tag = "NAZIVSKUPPOREZAIDOPRINOSA"
        '
        'tabtabGrids
        '
        Me.tabtabGrids.Controls.Add(Me.tabPagePorezi)
        Me.tabtabGrids.Controls.Add(Me.tabPageDoprinosi)
        Me.tabtabGrids.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.errorProviderValidator1.SetDisplayName(Me.tabtabGrids, "")
        GridBagConstraint5.Anchor = Infragistics.Win.Layout.AnchorType.TopLeft
        GridBagConstraint5.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint5.Insets.Bottom = 5
        GridBagConstraint5.Insets.Left = 5
        GridBagConstraint5.Insets.Right = 5
        GridBagConstraint5.Insets.Top = 5
        GridBagConstraint5.OriginX = 0
        GridBagConstraint5.OriginY = 2
        GridBagConstraint5.SpanX = 2
        GridBagConstraint5.WeightX = 1.0!
        GridBagConstraint5.WeightY = 1.0!
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetGridBagConstraint(Me.tabtabGrids, GridBagConstraint5)
        Me.tabtabGrids.Location = New System.Drawing.Point(5, 55)
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetMinimumSize(Me.tabtabGrids, New System.Drawing.Size(750, 246))
        Me.tabtabGrids.Name = "tabtabGrids"
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.SetPreferredSize(Me.tabtabGrids, New System.Drawing.Size(750, 246))
        Me.errorProviderValidator1.SetRegularExpression(Me.tabtabGrids, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.tabtabGrids, "")
        Me.errorProviderValidator1.SetRequired(Me.tabtabGrids, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.tabtabGrids, "")
        Me.tabtabGrids.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabtabGrids.Size = New System.Drawing.Size(807, 246)
        Me.tabtabGrids.TabIndex = 2
        UltraTab1.TabPage = Me.tabPagePorezi
        UltraTab1.Text = "Porezi"
        UltraTab2.TabPage = Me.tabPageDoprinosi
        UltraTab2.Text = "Doprinosi"
        Me.tabtabGrids.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.errorProviderValidator1.SetDisplayName(Me.UltraTabSharedControlsPage1, "")
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.errorProviderValidator1.SetRegularExpression(Me.UltraTabSharedControlsPage1, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me.UltraTabSharedControlsPage1, "")
        Me.errorProviderValidator1.SetRequired(Me.UltraTabSharedControlsPage1, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me.UltraTabSharedControlsPage1, "")
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(803, 220)
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        '
        'errorProvider1
        '
        Me.errorProvider1.ContainerControl = Me
        Me.errorProvider1.DataMember = "SKUPPOREZAIDOPRINOSA"
        Me.errorProvider1.DataSource = Me.dsSKUPPOREZAIDOPRINOSADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'layoutManagerformSKUPPOREZAIDOPRINOSA
        '
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.ContainerControl = Me.Form_Fill_Panel
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.ExpandToFitHeight = True
        Me.layoutManagerformSKUPPOREZAIDOPRINOSA.ExpandToFitWidth = True
        '
        'SKUPPOREZAIDOPRINOSAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.errorProviderValidator1.SetDisplayName(Me, "")
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "SKUPPOREZAIDOPRINOSAFormUserControl"
        Me.errorProviderValidator1.SetRegularExpression(Me, "")
        Me.errorProviderValidator1.SetRegularExpressionMessage(Me, "")
        Me.errorProviderValidator1.SetRequired(Me, False)
        Me.errorProviderValidator1.SetRequiredMessage(Me, "")
        Me.Size = New System.Drawing.Size(790, 316)
        Me.tabPagePorezi.ResumeLayout(False)
        CType(Me.grdLevelSKUPPOREZAIDOPRINOSA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSKUPPOREZAIDOPRINOSADataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageDoprinosi.ResumeLayout(False)
        CType(Me.grdLevelSKUPPOREZAIDOPRINOSA2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form_Fill_Panel.ResumeLayout(False)
        CType(Me.textIDSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNAZIVSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabtabGrids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabtabGrids.ResumeLayout(False)
        CType(Me.layoutManagerformSKUPPOREZAIDOPRINOSA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
