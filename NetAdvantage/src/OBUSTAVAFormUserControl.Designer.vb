Namespace GarraBex

Partial Class OBUSTAVAFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1VRSTAOBUSTAVE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVRSTAOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textNAZIVVRSTAOBUSTAVE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MOOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMOOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MZOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMZOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PZOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPZOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1VBDIOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVBDIOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ZRNOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textZRNOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOBUSTAVA1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOBUSTAVA1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOBUSTAVA2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOBUSTAVA2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOBUSTAVA3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOBUSTAVA3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJAOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJAOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJAOBUSTAVA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJAOBUSTAVA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsOBUSTAVADataSet1 As ZalbeNex.OBUSTAVADataSet
    Private Form_Fill_Panel As System.Windows.Forms.Panel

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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel
        Me.dsOBUSTAVADataSet1 = New ZalbeNex.OBUSTAVADataSet
        Me.label1IDOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1VRSTAOBUSTAVE = New Infragistics.Win.Misc.UltraLabel
        Me.textVRSTAOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.textNAZIVVRSTAOBUSTAVE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MOOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textMOOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MZOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textMZOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PZOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textPZOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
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
        Me.textSIFRAOPISAPLACANJAOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJAOBUSTAVA = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJAOBUSTAVA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDOBUSTAVA, textIDOBUSTAVA
        '
        Me.label1IDOBUSTAVA.Location = New System.Drawing.Point(3, 4)
        Me.label1IDOBUSTAVA.Name = "label1IDOBUSTAVA"
        Me.label1IDOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDOBUSTAVA.Text = "Šifra obustave:"
        Me.textIDOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textIDOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.IDOBUSTAVA"))
        Me.textIDOBUSTAVA.Location = New System.Drawing.Point(240, 4)
        Me.textIDOBUSTAVA.MaskInput = "{LOC}-nnnnn"
        Me.textIDOBUSTAVA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDOBUSTAVA.Name = "textIDOBUSTAVA"
        Me.textIDOBUSTAVA.Size = New System.Drawing.Size(100, 21)
        Me.textIDOBUSTAVA.TabIndex = 0
        Me.textIDOBUSTAVA.Tag = "IDOBUSTAVA"
        '
        'label1NAZIVOBUSTAVA, textNAZIVOBUSTAVA
        '
        Me.label1NAZIVOBUSTAVA.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVOBUSTAVA.Name = "label1NAZIVOBUSTAVA"
        Me.label1NAZIVOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVOBUSTAVA.Text = "Naziv obustave:"
        Me.textNAZIVOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textNAZIVOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.NAZIVOBUSTAVA"))
        Me.textNAZIVOBUSTAVA.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVOBUSTAVA.MaxLength = 100
        Me.textNAZIVOBUSTAVA.Name = "textNAZIVOBUSTAVA"
        Me.textNAZIVOBUSTAVA.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVOBUSTAVA.TabIndex = 1
        Me.textNAZIVOBUSTAVA.Tag = "NAZIVOBUSTAVA"
        '
        'label1VRSTAOBUSTAVE, textVRSTAOBUSTAVE
        '
        Me.label1VRSTAOBUSTAVE.Location = New System.Drawing.Point(3, 56)
        Me.label1VRSTAOBUSTAVE.Name = "label1VRSTAOBUSTAVE"
        Me.label1VRSTAOBUSTAVE.Size = New System.Drawing.Size(230, 20)
        Me.label1VRSTAOBUSTAVE.Text = "Vrsta obustave:"
        Me.textVRSTAOBUSTAVE.ContextMenu = Me.contextMenu1
        Me.textVRSTAOBUSTAVE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.VRSTAOBUSTAVE"))
        Me.textVRSTAOBUSTAVE.Location = New System.Drawing.Point(240, 56)
        Me.textVRSTAOBUSTAVE.MaskInput = "{LOC}-nnnnn"
        Me.textVRSTAOBUSTAVE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textVRSTAOBUSTAVE.Nullable = True
        Me.textVRSTAOBUSTAVE.Name = "textVRSTAOBUSTAVE"
        Me.textVRSTAOBUSTAVE.Size = New System.Drawing.Size(100, 21)
        Me.textVRSTAOBUSTAVE.TabIndex = 2
        Me.textVRSTAOBUSTAVE.Tag = "VRSTAOBUSTAVE"
        Me.textVRSTAOBUSTAVE.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectVRSTAOBUSTAVEVRSTAOBUSTAVE"))
        '
        'textNAZIVVRSTAOBUSTAVE
        '
        Me.textNAZIVVRSTAOBUSTAVE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBUSTAVADataSet1, "OBUSTAVA.NAZIVVRSTAOBUSTAVE"))
        Me.textNAZIVVRSTAOBUSTAVE.Location = New System.Drawing.Point(346, 56)
        Me.textNAZIVVRSTAOBUSTAVE.Name = "textNAZIVVRSTAOBUSTAVE"
        Me.textNAZIVVRSTAOBUSTAVE.ReadOnly = True
        Me.textNAZIVVRSTAOBUSTAVE.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVVRSTAOBUSTAVE.TabStop = False
        '
        'label1MOOBUSTAVA, textMOOBUSTAVA
        '
        Me.label1MOOBUSTAVA.Location = New System.Drawing.Point(3, 82)
        Me.label1MOOBUSTAVA.Name = "label1MOOBUSTAVA"
        Me.label1MOOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1MOOBUSTAVA.Text = "Model odobrenja:"
        Me.textMOOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textMOOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.MOOBUSTAVA"))
        Me.textMOOBUSTAVA.Location = New System.Drawing.Point(240, 82)
        Me.textMOOBUSTAVA.MaxLength = 2
        Me.textMOOBUSTAVA.Name = "textMOOBUSTAVA"
        Me.textMOOBUSTAVA.Size = New System.Drawing.Size(40, 21)
        Me.textMOOBUSTAVA.TabIndex = 3
        Me.textMOOBUSTAVA.Tag = "MOOBUSTAVA"
        '
        'label1POOBUSTAVA, textPOOBUSTAVA
        '
        Me.label1POOBUSTAVA.Location = New System.Drawing.Point(3, 108)
        Me.label1POOBUSTAVA.Name = "label1POOBUSTAVA"
        Me.label1POOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1POOBUSTAVA.Text = "Poziv na broj odobrenja obustave:"
        Me.textPOOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textPOOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.POOBUSTAVA"))
        Me.textPOOBUSTAVA.Location = New System.Drawing.Point(240, 108)
        Me.textPOOBUSTAVA.MaxLength = 22
        Me.textPOOBUSTAVA.Name = "textPOOBUSTAVA"
        Me.textPOOBUSTAVA.Size = New System.Drawing.Size(188, 21)
        Me.textPOOBUSTAVA.TabIndex = 4
        Me.textPOOBUSTAVA.Tag = "POOBUSTAVA"
        '
        'label1MZOBUSTAVA, textMZOBUSTAVA
        '
        Me.label1MZOBUSTAVA.Location = New System.Drawing.Point(3, 134)
        Me.label1MZOBUSTAVA.Name = "label1MZOBUSTAVA"
        Me.label1MZOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1MZOBUSTAVA.Text = "Model zaduženja obustave:"
        Me.textMZOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textMZOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.MZOBUSTAVA"))
        Me.textMZOBUSTAVA.Location = New System.Drawing.Point(240, 134)
        Me.textMZOBUSTAVA.MaxLength = 2
        Me.textMZOBUSTAVA.Name = "textMZOBUSTAVA"
        Me.textMZOBUSTAVA.Size = New System.Drawing.Size(40, 21)
        Me.textMZOBUSTAVA.TabIndex = 5
        Me.textMZOBUSTAVA.Tag = "MZOBUSTAVA"
        '
        'label1PZOBUSTAVA, textPZOBUSTAVA
        '
        Me.label1PZOBUSTAVA.Location = New System.Drawing.Point(3, 160)
        Me.label1PZOBUSTAVA.Name = "label1PZOBUSTAVA"
        Me.label1PZOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1PZOBUSTAVA.Text = "Poziv na broj zaduženja obustave:"
        Me.textPZOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textPZOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.PZOBUSTAVA"))
        Me.textPZOBUSTAVA.Location = New System.Drawing.Point(240, 160)
        Me.textPZOBUSTAVA.MaxLength = 22
        Me.textPZOBUSTAVA.Name = "textPZOBUSTAVA"
        Me.textPZOBUSTAVA.Size = New System.Drawing.Size(188, 21)
        Me.textPZOBUSTAVA.TabIndex = 6
        Me.textPZOBUSTAVA.Tag = "PZOBUSTAVA"
        '
        'label1VBDIOBUSTAVA, textVBDIOBUSTAVA
        '
        Me.label1VBDIOBUSTAVA.Location = New System.Drawing.Point(3, 186)
        Me.label1VBDIOBUSTAVA.Name = "label1VBDIOBUSTAVA"
        Me.label1VBDIOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1VBDIOBUSTAVA.Text = "VBDI žiro računa obustave:"
        Me.textVBDIOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textVBDIOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.VBDIOBUSTAVA"))
        Me.textVBDIOBUSTAVA.Location = New System.Drawing.Point(240, 186)
        Me.textVBDIOBUSTAVA.MaxLength = 7
        Me.textVBDIOBUSTAVA.Name = "textVBDIOBUSTAVA"
        Me.textVBDIOBUSTAVA.Size = New System.Drawing.Size(68, 21)
        Me.textVBDIOBUSTAVA.TabIndex = 7
        Me.textVBDIOBUSTAVA.Tag = "VBDIOBUSTAVA"
        '
        'label1ZRNOBUSTAVA, textZRNOBUSTAVA
        '
        Me.label1ZRNOBUSTAVA.Location = New System.Drawing.Point(3, 212)
        Me.label1ZRNOBUSTAVA.Name = "label1ZRNOBUSTAVA"
        Me.label1ZRNOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1ZRNOBUSTAVA.Text = "Broj žiro računa obustave:"
        Me.textZRNOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textZRNOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.ZRNOBUSTAVA"))
        Me.textZRNOBUSTAVA.Location = New System.Drawing.Point(240, 212)
        Me.textZRNOBUSTAVA.MaxLength = 10
        Me.textZRNOBUSTAVA.Name = "textZRNOBUSTAVA"
        Me.textZRNOBUSTAVA.Size = New System.Drawing.Size(92, 21)
        Me.textZRNOBUSTAVA.TabIndex = 8
        Me.textZRNOBUSTAVA.Tag = "ZRNOBUSTAVA"
        '
        'label1PRIMATELJOBUSTAVA1, textPRIMATELJOBUSTAVA1
        '
        Me.label1PRIMATELJOBUSTAVA1.Location = New System.Drawing.Point(3, 238)
        Me.label1PRIMATELJOBUSTAVA1.Name = "label1PRIMATELJOBUSTAVA1"
        Me.label1PRIMATELJOBUSTAVA1.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJOBUSTAVA1.Text = "Primatelj (1):"
        Me.textPRIMATELJOBUSTAVA1.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJOBUSTAVA1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.PRIMATELJOBUSTAVA1"))
        Me.textPRIMATELJOBUSTAVA1.Location = New System.Drawing.Point(240, 238)
        Me.textPRIMATELJOBUSTAVA1.MaxLength = 20
        Me.textPRIMATELJOBUSTAVA1.Name = "textPRIMATELJOBUSTAVA1"
        Me.textPRIMATELJOBUSTAVA1.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJOBUSTAVA1.TabIndex = 9
        Me.textPRIMATELJOBUSTAVA1.Tag = "PRIMATELJOBUSTAVA1"
        '
        'label1PRIMATELJOBUSTAVA2, textPRIMATELJOBUSTAVA2
        '
        Me.label1PRIMATELJOBUSTAVA2.Location = New System.Drawing.Point(3, 264)
        Me.label1PRIMATELJOBUSTAVA2.Name = "label1PRIMATELJOBUSTAVA2"
        Me.label1PRIMATELJOBUSTAVA2.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJOBUSTAVA2.Text = "Primatelj (2):"
        Me.textPRIMATELJOBUSTAVA2.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJOBUSTAVA2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.PRIMATELJOBUSTAVA2"))
        Me.textPRIMATELJOBUSTAVA2.Location = New System.Drawing.Point(240, 264)
        Me.textPRIMATELJOBUSTAVA2.MaxLength = 20
        Me.textPRIMATELJOBUSTAVA2.Name = "textPRIMATELJOBUSTAVA2"
        Me.textPRIMATELJOBUSTAVA2.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJOBUSTAVA2.TabIndex = 10
        Me.textPRIMATELJOBUSTAVA2.Tag = "PRIMATELJOBUSTAVA2"
        '
        'label1PRIMATELJOBUSTAVA3, textPRIMATELJOBUSTAVA3
        '
        Me.label1PRIMATELJOBUSTAVA3.Location = New System.Drawing.Point(3, 290)
        Me.label1PRIMATELJOBUSTAVA3.Name = "label1PRIMATELJOBUSTAVA3"
        Me.label1PRIMATELJOBUSTAVA3.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJOBUSTAVA3.Text = "Primatelj (3):"
        Me.textPRIMATELJOBUSTAVA3.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJOBUSTAVA3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.PRIMATELJOBUSTAVA3"))
        Me.textPRIMATELJOBUSTAVA3.Location = New System.Drawing.Point(240, 290)
        Me.textPRIMATELJOBUSTAVA3.MaxLength = 20
        Me.textPRIMATELJOBUSTAVA3.Name = "textPRIMATELJOBUSTAVA3"
        Me.textPRIMATELJOBUSTAVA3.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJOBUSTAVA3.TabIndex = 11
        Me.textPRIMATELJOBUSTAVA3.Tag = "PRIMATELJOBUSTAVA3"
        '
        'label1SIFRAOPISAPLACANJAOBUSTAVA, textSIFRAOPISAPLACANJAOBUSTAVA
        '
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Location = New System.Drawing.Point(3, 316)
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Name = "label1SIFRAOPISAPLACANJAOBUSTAVA"
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISAPLACANJAOBUSTAVA.Text = "Šifra opisa plaćanja:"
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.SIFRAOPISAPLACANJAOBUSTAVA"))
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.Location = New System.Drawing.Point(240, 316)
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.MaxLength = 2
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.Name = "textSIFRAOPISAPLACANJAOBUSTAVA"
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.TabIndex = 12
        Me.textSIFRAOPISAPLACANJAOBUSTAVA.Tag = "SIFRAOPISAPLACANJAOBUSTAVA"
        '
        'label1OPISPLACANJAOBUSTAVA, textOPISPLACANJAOBUSTAVA
        '
        Me.label1OPISPLACANJAOBUSTAVA.Location = New System.Drawing.Point(3, 342)
        Me.label1OPISPLACANJAOBUSTAVA.Name = "label1OPISPLACANJAOBUSTAVA"
        Me.label1OPISPLACANJAOBUSTAVA.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJAOBUSTAVA.Text = "Opis plaćanja:"
        Me.textOPISPLACANJAOBUSTAVA.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJAOBUSTAVA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBUSTAVADataSet1, "OBUSTAVA.OPISPLACANJAOBUSTAVA"))
        Me.textOPISPLACANJAOBUSTAVA.Location = New System.Drawing.Point(240, 342)
        Me.textOPISPLACANJAOBUSTAVA.MaxLength = 36
        Me.textOPISPLACANJAOBUSTAVA.Name = "textOPISPLACANJAOBUSTAVA"
        Me.textOPISPLACANJAOBUSTAVA.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJAOBUSTAVA.TabIndex = 13
        Me.textOPISPLACANJAOBUSTAVA.Tag = "OPISPLACANJAOBUSTAVA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VRSTAOBUSTAVE)
        Me.Form_Fill_Panel.Controls.Add(Me.textVRSTAOBUSTAVE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVRSTAOBUSTAVE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MOOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMOOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MZOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMZOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PZOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPZOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VBDIOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textVBDIOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZRNOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textZRNOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJOBUSTAVA1)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJOBUSTAVA1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJOBUSTAVA2)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJOBUSTAVA2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJOBUSTAVA3)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJOBUSTAVA3)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJAOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJAOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJAOBUSTAVA)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJAOBUSTAVA)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(760, 376)
        Me.Form_Fill_Panel.TabIndex = 0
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
        Me.errorProvider1.DataMember = "OBUSTAVA"
        Me.errorProvider1.DataSource = Me.dsOBUSTAVADataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'OBUSTAVAFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "OBUSTAVAFormUserControl"
        Me.Size = New System.Drawing.Size(760, 376)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
