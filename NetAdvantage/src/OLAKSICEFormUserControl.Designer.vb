Partial Class OLAKSICEFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDOLAKSICE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDOLAKSICE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVOLAKSICE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVOLAKSICE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDGRUPEOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDGRUPEOLAKSICA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textNAZIVGRUPEOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDTIPOLAKSICE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDTIPOLAKSICE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textNAZIVTIPOLAKSICE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IZNOSOLAKSICE As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIZNOSOLAKSICE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MOOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMOOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1POOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPOOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MZOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMZOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PZOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPZOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1VBDIOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVBDIOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1RZRNOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textRZRNOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOLAKSICA1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOLAKSICA1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOLAKSICA2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOLAKSICA2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJOLAKSICA3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJOLAKSICA3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJAOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJAOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJAOLAKSICA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJAOLAKSICA As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private dsOLAKSICEDataSet1 As ZalbeNex.OLAKSICEDataSet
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
        Me.dsOLAKSICEDataSet1 = New ZalbeNex.OLAKSICEDataSet
        Me.label1IDOLAKSICE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVOLAKSICE = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDGRUPEOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textIDGRUPEOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.textNAZIVGRUPEOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDTIPOLAKSICE = New Infragistics.Win.Misc.UltraLabel
        Me.textIDTIPOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.textNAZIVTIPOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IZNOSOLAKSICE = New Infragistics.Win.Misc.UltraLabel
        Me.textIZNOSOLAKSICE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MOOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textMOOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1POOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textPOOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MZOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textMZOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PZOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textPZOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1VBDIOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textVBDIOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1RZRNOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textRZRNOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJOLAKSICA1 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJOLAKSICA1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJOLAKSICA2 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJOLAKSICA2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJOLAKSICA3 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJOLAKSICA3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISAPLACANJAOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJAOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJAOLAKSICA = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJAOLAKSICA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDOLAKSICE, textIDOLAKSICE
        '
        Me.label1IDOLAKSICE.Location = New System.Drawing.Point(3, 4)
        Me.label1IDOLAKSICE.Name = "label1IDOLAKSICE"
        Me.label1IDOLAKSICE.Size = New System.Drawing.Size(230, 20)
        Me.label1IDOLAKSICE.Text = "Šifra olakšice:"
        Me.textIDOLAKSICE.ContextMenu = Me.contextMenu1
        Me.textIDOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.IDOLAKSICE"))
        Me.textIDOLAKSICE.Location = New System.Drawing.Point(240, 4)
        Me.textIDOLAKSICE.MaskInput = "{LOC}-nnnnn"
        Me.textIDOLAKSICE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDOLAKSICE.Name = "textIDOLAKSICE"
        Me.textIDOLAKSICE.Size = New System.Drawing.Size(100, 21)
        Me.textIDOLAKSICE.TabIndex = 0
        Me.textIDOLAKSICE.Tag = "IDOLAKSICE"
        '
        'label1NAZIVOLAKSICE, textNAZIVOLAKSICE
        '
        Me.label1NAZIVOLAKSICE.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVOLAKSICE.Name = "label1NAZIVOLAKSICE"
        Me.label1NAZIVOLAKSICE.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVOLAKSICE.Text = "Naziv olakšice:"
        Me.textNAZIVOLAKSICE.ContextMenu = Me.contextMenu1
        Me.textNAZIVOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.NAZIVOLAKSICE"))
        Me.textNAZIVOLAKSICE.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVOLAKSICE.MaxLength = 100
        Me.textNAZIVOLAKSICE.Name = "textNAZIVOLAKSICE"
        Me.textNAZIVOLAKSICE.Size = New System.Drawing.Size(420, 21)
        Me.textNAZIVOLAKSICE.TabIndex = 1
        Me.textNAZIVOLAKSICE.Tag = "NAZIVOLAKSICE"
        '
        'label1IDGRUPEOLAKSICA, textIDGRUPEOLAKSICA
        '
        Me.label1IDGRUPEOLAKSICA.Location = New System.Drawing.Point(3, 56)
        Me.label1IDGRUPEOLAKSICA.Name = "label1IDGRUPEOLAKSICA"
        Me.label1IDGRUPEOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1IDGRUPEOLAKSICA.Text = "Šifra grupe olakšica:"
        Me.textIDGRUPEOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textIDGRUPEOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.IDGRUPEOLAKSICA"))
        Me.textIDGRUPEOLAKSICA.Location = New System.Drawing.Point(240, 56)
        Me.textIDGRUPEOLAKSICA.MaskInput = "{LOC}-nnnnn"
        Me.textIDGRUPEOLAKSICA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDGRUPEOLAKSICA.Nullable = True
        Me.textIDGRUPEOLAKSICA.Name = "textIDGRUPEOLAKSICA"
        Me.textIDGRUPEOLAKSICA.Size = New System.Drawing.Size(100, 21)
        Me.textIDGRUPEOLAKSICA.TabIndex = 2
        Me.textIDGRUPEOLAKSICA.Tag = "IDGRUPEOLAKSICA"
        Me.textIDGRUPEOLAKSICA.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectGRUPEOLAKSICAIDGRUPEOLAKSICA"))
        '
        'textNAZIVGRUPEOLAKSICA
        '
        Me.textNAZIVGRUPEOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOLAKSICEDataSet1, "OLAKSICE.NAZIVGRUPEOLAKSICA"))
        Me.textNAZIVGRUPEOLAKSICA.Location = New System.Drawing.Point(346, 56)
        Me.textNAZIVGRUPEOLAKSICA.Name = "textNAZIVGRUPEOLAKSICA"
        Me.textNAZIVGRUPEOLAKSICA.ReadOnly = True
        Me.textNAZIVGRUPEOLAKSICA.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVGRUPEOLAKSICA.TabStop = False
        '
        'label1IDTIPOLAKSICE, textIDTIPOLAKSICE
        '
        Me.label1IDTIPOLAKSICE.Location = New System.Drawing.Point(3, 82)
        Me.label1IDTIPOLAKSICE.Name = "label1IDTIPOLAKSICE"
        Me.label1IDTIPOLAKSICE.Size = New System.Drawing.Size(230, 20)
        Me.label1IDTIPOLAKSICE.Text = "Tip olakšice:"
        Me.textIDTIPOLAKSICE.ContextMenu = Me.contextMenu1
        Me.textIDTIPOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.IDTIPOLAKSICE"))
        Me.textIDTIPOLAKSICE.Location = New System.Drawing.Point(240, 82)
        Me.textIDTIPOLAKSICE.MaskInput = "{LOC}-nnnnn"
        Me.textIDTIPOLAKSICE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDTIPOLAKSICE.Nullable = True
        Me.textIDTIPOLAKSICE.Name = "textIDTIPOLAKSICE"
        Me.textIDTIPOLAKSICE.Size = New System.Drawing.Size(100, 21)
        Me.textIDTIPOLAKSICE.TabIndex = 3
        Me.textIDTIPOLAKSICE.Tag = "IDTIPOLAKSICE"
        Me.textIDTIPOLAKSICE.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectTIPOLAKSICEIDTIPOLAKSICE"))
        '
        'textNAZIVTIPOLAKSICE
        '
        Me.textNAZIVTIPOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOLAKSICEDataSet1, "OLAKSICE.NAZIVTIPOLAKSICE"))
        Me.textNAZIVTIPOLAKSICE.Location = New System.Drawing.Point(346, 82)
        Me.textNAZIVTIPOLAKSICE.Name = "textNAZIVTIPOLAKSICE"
        Me.textNAZIVTIPOLAKSICE.ReadOnly = True
        Me.textNAZIVTIPOLAKSICE.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVTIPOLAKSICE.TabStop = False
        '
        'label1IZNOSOLAKSICE, textIZNOSOLAKSICE
        '
        Me.label1IZNOSOLAKSICE.Location = New System.Drawing.Point(3, 108)
        Me.label1IZNOSOLAKSICE.Name = "label1IZNOSOLAKSICE"
        Me.label1IZNOSOLAKSICE.Size = New System.Drawing.Size(230, 20)
        Me.label1IZNOSOLAKSICE.Text = "Iznos olakšice:"
        Me.textIZNOSOLAKSICE.ContextMenu = Me.contextMenu1
        Me.textIZNOSOLAKSICE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.IZNOSOLAKSICE"))
        Me.textIZNOSOLAKSICE.Location = New System.Drawing.Point(240, 108)
        Me.textIZNOSOLAKSICE.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textIZNOSOLAKSICE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textIZNOSOLAKSICE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIZNOSOLAKSICE.Nullable = True
        Me.textIZNOSOLAKSICE.Name = "textIZNOSOLAKSICE"
        Me.textIZNOSOLAKSICE.Size = New System.Drawing.Size(100, 21)
        Me.textIZNOSOLAKSICE.TabIndex = 4
        Me.textIZNOSOLAKSICE.Tag = "IZNOSOLAKSICE"
        '
        'label1MOOLAKSICA, textMOOLAKSICA
        '
        Me.label1MOOLAKSICA.Location = New System.Drawing.Point(3, 134)
        Me.label1MOOLAKSICA.Name = "label1MOOLAKSICA"
        Me.label1MOOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1MOOLAKSICA.Text = "Model odobrenja olakšice:"
        Me.textMOOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textMOOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.MOOLAKSICA"))
        Me.textMOOLAKSICA.Location = New System.Drawing.Point(240, 134)
        Me.textMOOLAKSICA.MaxLength = 2
        Me.textMOOLAKSICA.Name = "textMOOLAKSICA"
        Me.textMOOLAKSICA.Size = New System.Drawing.Size(40, 21)
        Me.textMOOLAKSICA.TabIndex = 5
        Me.textMOOLAKSICA.Tag = "MOOLAKSICA"
        '
        'label1POOLAKSICA, textPOOLAKSICA
        '
        Me.label1POOLAKSICA.Location = New System.Drawing.Point(3, 160)
        Me.label1POOLAKSICA.Name = "label1POOLAKSICA"
        Me.label1POOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1POOLAKSICA.Text = "Poziv na broj odobrenja olakšice:"
        Me.textPOOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textPOOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.POOLAKSICA"))
        Me.textPOOLAKSICA.Location = New System.Drawing.Point(240, 160)
        Me.textPOOLAKSICA.MaxLength = 22
        Me.textPOOLAKSICA.Name = "textPOOLAKSICA"
        Me.textPOOLAKSICA.Size = New System.Drawing.Size(188, 21)
        Me.textPOOLAKSICA.TabIndex = 6
        Me.textPOOLAKSICA.Tag = "POOLAKSICA"
        '
        'label1MZOLAKSICA, textMZOLAKSICA
        '
        Me.label1MZOLAKSICA.Location = New System.Drawing.Point(3, 186)
        Me.label1MZOLAKSICA.Name = "label1MZOLAKSICA"
        Me.label1MZOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1MZOLAKSICA.Text = "Model zaduženja:"
        Me.textMZOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textMZOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.MZOLAKSICA"))
        Me.textMZOLAKSICA.Location = New System.Drawing.Point(240, 186)
        Me.textMZOLAKSICA.MaxLength = 2
        Me.textMZOLAKSICA.Name = "textMZOLAKSICA"
        Me.textMZOLAKSICA.Size = New System.Drawing.Size(40, 21)
        Me.textMZOLAKSICA.TabIndex = 7
        Me.textMZOLAKSICA.Tag = "MZOLAKSICA"
        '
        'label1PZOLAKSICA, textPZOLAKSICA
        '
        Me.label1PZOLAKSICA.Location = New System.Drawing.Point(3, 212)
        Me.label1PZOLAKSICA.Name = "label1PZOLAKSICA"
        Me.label1PZOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1PZOLAKSICA.Text = "Poziv na broj zaduženja:"
        Me.textPZOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textPZOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.PZOLAKSICA"))
        Me.textPZOLAKSICA.Location = New System.Drawing.Point(240, 212)
        Me.textPZOLAKSICA.MaxLength = 22
        Me.textPZOLAKSICA.Name = "textPZOLAKSICA"
        Me.textPZOLAKSICA.Size = New System.Drawing.Size(188, 21)
        Me.textPZOLAKSICA.TabIndex = 8
        Me.textPZOLAKSICA.Tag = "PZOLAKSICA"
        '
        'label1VBDIOLAKSICA, textVBDIOLAKSICA
        '
        Me.label1VBDIOLAKSICA.Location = New System.Drawing.Point(3, 238)
        Me.label1VBDIOLAKSICA.Name = "label1VBDIOLAKSICA"
        Me.label1VBDIOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1VBDIOLAKSICA.Text = "VBDI žiro računa olakšice:"
        Me.textVBDIOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textVBDIOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.VBDIOLAKSICA"))
        Me.textVBDIOLAKSICA.Location = New System.Drawing.Point(240, 238)
        Me.textVBDIOLAKSICA.MaxLength = 7
        Me.textVBDIOLAKSICA.Name = "textVBDIOLAKSICA"
        Me.textVBDIOLAKSICA.Size = New System.Drawing.Size(68, 21)
        Me.textVBDIOLAKSICA.TabIndex = 9
        Me.textVBDIOLAKSICA.Tag = "VBDIOLAKSICA"
        '
        'label1RZRNOLAKSICA, textRZRNOLAKSICA
        '
        Me.label1RZRNOLAKSICA.Location = New System.Drawing.Point(3, 264)
        Me.label1RZRNOLAKSICA.Name = "label1RZRNOLAKSICA"
        Me.label1RZRNOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1RZRNOLAKSICA.Text = "Broj žiro računa olakšice:"
        Me.textRZRNOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textRZRNOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.RZRNOLAKSICA"))
        Me.textRZRNOLAKSICA.Location = New System.Drawing.Point(240, 264)
        Me.textRZRNOLAKSICA.MaxLength = 10
        Me.textRZRNOLAKSICA.Name = "textRZRNOLAKSICA"
        Me.textRZRNOLAKSICA.Size = New System.Drawing.Size(92, 21)
        Me.textRZRNOLAKSICA.TabIndex = 10
        Me.textRZRNOLAKSICA.Tag = "RZRNOLAKSICA"
        '
        'label1PRIMATELJOLAKSICA1, textPRIMATELJOLAKSICA1
        '
        Me.label1PRIMATELJOLAKSICA1.Location = New System.Drawing.Point(3, 290)
        Me.label1PRIMATELJOLAKSICA1.Name = "label1PRIMATELJOLAKSICA1"
        Me.label1PRIMATELJOLAKSICA1.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJOLAKSICA1.Text = "Primatelj olakšice (1):"
        Me.textPRIMATELJOLAKSICA1.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJOLAKSICA1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.PRIMATELJOLAKSICA1"))
        Me.textPRIMATELJOLAKSICA1.Location = New System.Drawing.Point(240, 290)
        Me.textPRIMATELJOLAKSICA1.MaxLength = 20
        Me.textPRIMATELJOLAKSICA1.Name = "textPRIMATELJOLAKSICA1"
        Me.textPRIMATELJOLAKSICA1.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJOLAKSICA1.TabIndex = 11
        Me.textPRIMATELJOLAKSICA1.Tag = "PRIMATELJOLAKSICA1"
        '
        'label1PRIMATELJOLAKSICA2, textPRIMATELJOLAKSICA2
        '
        Me.label1PRIMATELJOLAKSICA2.Location = New System.Drawing.Point(3, 316)
        Me.label1PRIMATELJOLAKSICA2.Name = "label1PRIMATELJOLAKSICA2"
        Me.label1PRIMATELJOLAKSICA2.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJOLAKSICA2.Text = "Primatelj olakšice (2):"
        Me.textPRIMATELJOLAKSICA2.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJOLAKSICA2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.PRIMATELJOLAKSICA2"))
        Me.textPRIMATELJOLAKSICA2.Location = New System.Drawing.Point(240, 316)
        Me.textPRIMATELJOLAKSICA2.MaxLength = 20
        Me.textPRIMATELJOLAKSICA2.Name = "textPRIMATELJOLAKSICA2"
        Me.textPRIMATELJOLAKSICA2.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJOLAKSICA2.TabIndex = 12
        Me.textPRIMATELJOLAKSICA2.Tag = "PRIMATELJOLAKSICA2"
        '
        'label1PRIMATELJOLAKSICA3, textPRIMATELJOLAKSICA3
        '
        Me.label1PRIMATELJOLAKSICA3.Location = New System.Drawing.Point(3, 342)
        Me.label1PRIMATELJOLAKSICA3.Name = "label1PRIMATELJOLAKSICA3"
        Me.label1PRIMATELJOLAKSICA3.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJOLAKSICA3.Text = "Primatelj olakšice (3):"
        Me.textPRIMATELJOLAKSICA3.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJOLAKSICA3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.PRIMATELJOLAKSICA3"))
        Me.textPRIMATELJOLAKSICA3.Location = New System.Drawing.Point(240, 342)
        Me.textPRIMATELJOLAKSICA3.MaxLength = 20
        Me.textPRIMATELJOLAKSICA3.Name = "textPRIMATELJOLAKSICA3"
        Me.textPRIMATELJOLAKSICA3.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJOLAKSICA3.TabIndex = 13
        Me.textPRIMATELJOLAKSICA3.Tag = "PRIMATELJOLAKSICA3"
        '
        'label1SIFRAOPISAPLACANJAOLAKSICA, textSIFRAOPISAPLACANJAOLAKSICA
        '
        Me.label1SIFRAOPISAPLACANJAOLAKSICA.Location = New System.Drawing.Point(3, 368)
        Me.label1SIFRAOPISAPLACANJAOLAKSICA.Name = "label1SIFRAOPISAPLACANJAOLAKSICA"
        Me.label1SIFRAOPISAPLACANJAOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISAPLACANJAOLAKSICA.Text = "Šifra opisa plaćanja olakšice:"
        Me.textSIFRAOPISAPLACANJAOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISAPLACANJAOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.SIFRAOPISAPLACANJAOLAKSICA"))
        Me.textSIFRAOPISAPLACANJAOLAKSICA.Location = New System.Drawing.Point(240, 368)
        Me.textSIFRAOPISAPLACANJAOLAKSICA.MaxLength = 2
        Me.textSIFRAOPISAPLACANJAOLAKSICA.Name = "textSIFRAOPISAPLACANJAOLAKSICA"
        Me.textSIFRAOPISAPLACANJAOLAKSICA.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISAPLACANJAOLAKSICA.TabIndex = 14
        Me.textSIFRAOPISAPLACANJAOLAKSICA.Tag = "SIFRAOPISAPLACANJAOLAKSICA"
        '
        'label1OPISPLACANJAOLAKSICA, textOPISPLACANJAOLAKSICA
        '
        Me.label1OPISPLACANJAOLAKSICA.Location = New System.Drawing.Point(3, 394)
        Me.label1OPISPLACANJAOLAKSICA.Name = "label1OPISPLACANJAOLAKSICA"
        Me.label1OPISPLACANJAOLAKSICA.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJAOLAKSICA.Text = "Opis plaćanja olakšice:"
        Me.textOPISPLACANJAOLAKSICA.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJAOLAKSICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOLAKSICEDataSet1, "OLAKSICE.OPISPLACANJAOLAKSICA"))
        Me.textOPISPLACANJAOLAKSICA.Location = New System.Drawing.Point(240, 394)
        Me.textOPISPLACANJAOLAKSICA.MaxLength = 36
        Me.textOPISPLACANJAOLAKSICA.Name = "textOPISPLACANJAOLAKSICA"
        Me.textOPISPLACANJAOLAKSICA.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJAOLAKSICA.TabIndex = 15
        Me.textOPISPLACANJAOLAKSICA.Tag = "OPISPLACANJAOLAKSICA"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVGRUPEOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDTIPOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDTIPOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVTIPOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IZNOSOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.textIZNOSOLAKSICE)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MOOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMOOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1POOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPOOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MZOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMZOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PZOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textPZOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VBDIOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textVBDIOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1RZRNOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textRZRNOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJOLAKSICA1)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJOLAKSICA1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJOLAKSICA2)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJOLAKSICA2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJOLAKSICA3)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJOLAKSICA3)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJAOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJAOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJAOLAKSICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJAOLAKSICA)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(760, 428)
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
        Me.errorProvider1.DataMember = "OLAKSICE"
        Me.errorProvider1.DataSource = Me.dsOLAKSICEDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'OLAKSICEFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "OLAKSICEFormUserControl"
        Me.Size = New System.Drawing.Size(760, 428)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
