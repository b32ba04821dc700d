Partial Class DOPRINOSFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Vallevan.Win.ErrorProviderValidator
    Protected WithEvents label1IDDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDDOPRINOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NAZIVDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNAZIVDOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1IDVRSTADOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textIDVRSTADOPRINOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents textNAZIVVRSTADOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1STOPA As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSTOPA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MODOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMODOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PODOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPODOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MZDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMZDOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PZDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPZDOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJDOPRINOS1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJDOPRINOS1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PRIMATELJDOPRINOS2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPRIMATELJDOPRINOS2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SIFRAOPISAPLACANJADOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSIFRAOPISAPLACANJADOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OPISPLACANJADOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOPISPLACANJADOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1VBDIDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVBDIDOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ZRNDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textZRNDOPRINOS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1MINDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMINDOPRINOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MAXDOPRINOS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMAXDOPRINOS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VRIJEDIOD As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerVRIJEDIOD As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1VRIJEDIDO As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerVRIJEDIDO As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Private dsDOPRINOSDataSet1 As ZalbeNex.DOPRINOSDataSet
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
        Me.dsDOPRINOSDataSet1 = New ZalbeNex.DOPRINOSDataSet
        Me.label1IDDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textIDDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NAZIVDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textNAZIVDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1IDVRSTADOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textIDVRSTADOPRINOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.textNAZIVVRSTADOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1STOPA = New Infragistics.Win.Misc.UltraLabel
        Me.textSTOPA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MODOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textMODOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PODOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textPODOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MZDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textMZDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PZDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textPZDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJDOPRINOS1 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJDOPRINOS1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1PRIMATELJDOPRINOS2 = New Infragistics.Win.Misc.UltraLabel
        Me.textPRIMATELJDOPRINOS2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SIFRAOPISAPLACANJADOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textSIFRAOPISAPLACANJADOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OPISPLACANJADOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textOPISPLACANJADOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1VBDIDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textVBDIDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ZRNDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textZRNDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1MINDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textMINDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MAXDOPRINOS = New Infragistics.Win.Misc.UltraLabel
        Me.textMAXDOPRINOS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1VRIJEDIOD = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerVRIJEDIOD = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1VRIJEDIDO = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerVRIJEDIDO = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel.SuspendLayout()

        Me.SuspendLayout()
        '
        'label1IDDOPRINOS, textIDDOPRINOS
        '
        Me.label1IDDOPRINOS.Location = New System.Drawing.Point(3, 4)
        Me.label1IDDOPRINOS.Name = "label1IDDOPRINOS"
        Me.label1IDDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1IDDOPRINOS.Text = "Šifra doprinosa:"
        Me.textIDDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textIDDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.IDDOPRINOS"))
        Me.textIDDOPRINOS.Location = New System.Drawing.Point(240, 4)
        Me.textIDDOPRINOS.MaskInput = "{LOC}-nnnnn"
        Me.textIDDOPRINOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDDOPRINOS.Name = "textIDDOPRINOS"
        Me.textIDDOPRINOS.Size = New System.Drawing.Size(100, 21)
        Me.textIDDOPRINOS.TabIndex = 0
        Me.textIDDOPRINOS.Tag = "IDDOPRINOS"
        '
        'label1NAZIVDOPRINOS, textNAZIVDOPRINOS
        '
        Me.label1NAZIVDOPRINOS.Location = New System.Drawing.Point(3, 30)
        Me.label1NAZIVDOPRINOS.Name = "label1NAZIVDOPRINOS"
        Me.label1NAZIVDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1NAZIVDOPRINOS.Text = "Naziv doprinosa:"
        Me.textNAZIVDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textNAZIVDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.NAZIVDOPRINOS"))
        Me.textNAZIVDOPRINOS.Location = New System.Drawing.Point(240, 30)
        Me.textNAZIVDOPRINOS.MaxLength = 50
        Me.textNAZIVDOPRINOS.Name = "textNAZIVDOPRINOS"
        Me.textNAZIVDOPRINOS.Size = New System.Drawing.Size(412, 21)
        Me.textNAZIVDOPRINOS.TabIndex = 1
        Me.textNAZIVDOPRINOS.Tag = "NAZIVDOPRINOS"
        '
        'label1IDVRSTADOPRINOS, textIDVRSTADOPRINOS
        '
        Me.label1IDVRSTADOPRINOS.Location = New System.Drawing.Point(3, 56)
        Me.label1IDVRSTADOPRINOS.Name = "label1IDVRSTADOPRINOS"
        Me.label1IDVRSTADOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1IDVRSTADOPRINOS.Text = "Šifra vrste doprinosa:"
        Me.textIDVRSTADOPRINOS.ContextMenu = Me.contextMenu1
        Me.textIDVRSTADOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.IDVRSTADOPRINOS"))
        Me.textIDVRSTADOPRINOS.Location = New System.Drawing.Point(240, 56)
        Me.textIDVRSTADOPRINOS.MaskInput = "{LOC}-nnnnn"
        Me.textIDVRSTADOPRINOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textIDVRSTADOPRINOS.Nullable = True
        Me.textIDVRSTADOPRINOS.Name = "textIDVRSTADOPRINOS"
        Me.textIDVRSTADOPRINOS.Size = New System.Drawing.Size(100, 21)
        Me.textIDVRSTADOPRINOS.TabIndex = 2
        Me.textIDVRSTADOPRINOS.Tag = "IDVRSTADOPRINOS"
        Me.textIDVRSTADOPRINOS.ButtonsRight.Add(New Infragistics.Win.UltraWinEditors.EditorButton("SelectVRSTADOPRINOSIDVRSTADOPRINOS"))
        '
        'textNAZIVVRSTADOPRINOS
        '
        Me.textNAZIVVRSTADOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsDOPRINOSDataSet1, "DOPRINOS.NAZIVVRSTADOPRINOS"))
        Me.textNAZIVVRSTADOPRINOS.Location = New System.Drawing.Point(346, 56)
        Me.textNAZIVVRSTADOPRINOS.Name = "textNAZIVVRSTADOPRINOS"
        Me.textNAZIVVRSTADOPRINOS.ReadOnly = True
        Me.textNAZIVVRSTADOPRINOS.Size = New System.Drawing.Size(300, 21)
        Me.textNAZIVVRSTADOPRINOS.TabStop = False
        '
        'label1STOPA, textSTOPA
        '
        Me.label1STOPA.Location = New System.Drawing.Point(3, 82)
        Me.label1STOPA.Name = "label1STOPA"
        Me.label1STOPA.Size = New System.Drawing.Size(230, 20)
        Me.label1STOPA.Text = "Stopa doprinosa:"
        Me.textSTOPA.ContextMenu = Me.contextMenu1
        Me.textSTOPA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.STOPA"))
        Me.textSTOPA.Location = New System.Drawing.Point(240, 82)
        Me.textSTOPA.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textSTOPA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textSTOPA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textSTOPA.Nullable = True
        Me.textSTOPA.Name = "textSTOPA"
        Me.textSTOPA.Size = New System.Drawing.Size(100, 21)
        Me.textSTOPA.TabIndex = 3
        Me.textSTOPA.Tag = "STOPA"
        '
        'label1MODOPRINOS, textMODOPRINOS
        '
        Me.label1MODOPRINOS.Location = New System.Drawing.Point(3, 108)
        Me.label1MODOPRINOS.Name = "label1MODOPRINOS"
        Me.label1MODOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1MODOPRINOS.Text = "Model odobrenja doprinosa:"
        Me.textMODOPRINOS.ContextMenu = Me.contextMenu1
        Me.textMODOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.MODOPRINOS"))
        Me.textMODOPRINOS.Location = New System.Drawing.Point(240, 108)
        Me.textMODOPRINOS.MaxLength = 2
        Me.textMODOPRINOS.Name = "textMODOPRINOS"
        Me.textMODOPRINOS.Size = New System.Drawing.Size(40, 21)
        Me.textMODOPRINOS.TabIndex = 4
        Me.textMODOPRINOS.Tag = "MODOPRINOS"
        '
        'label1PODOPRINOS, textPODOPRINOS
        '
        Me.label1PODOPRINOS.Location = New System.Drawing.Point(3, 134)
        Me.label1PODOPRINOS.Name = "label1PODOPRINOS"
        Me.label1PODOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1PODOPRINOS.Text = "Poziv odobrenja doprinosa:"
        Me.textPODOPRINOS.ContextMenu = Me.contextMenu1
        Me.textPODOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.PODOPRINOS"))
        Me.textPODOPRINOS.Location = New System.Drawing.Point(240, 134)
        Me.textPODOPRINOS.MaxLength = 22
        Me.textPODOPRINOS.Name = "textPODOPRINOS"
        Me.textPODOPRINOS.Size = New System.Drawing.Size(188, 21)
        Me.textPODOPRINOS.TabIndex = 5
        Me.textPODOPRINOS.Tag = "PODOPRINOS"
        '
        'label1MZDOPRINOS, textMZDOPRINOS
        '
        Me.label1MZDOPRINOS.Location = New System.Drawing.Point(3, 160)
        Me.label1MZDOPRINOS.Name = "label1MZDOPRINOS"
        Me.label1MZDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1MZDOPRINOS.Text = "Model zaduženja doprinosa:"
        Me.textMZDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textMZDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.MZDOPRINOS"))
        Me.textMZDOPRINOS.Location = New System.Drawing.Point(240, 160)
        Me.textMZDOPRINOS.MaxLength = 2
        Me.textMZDOPRINOS.Name = "textMZDOPRINOS"
        Me.textMZDOPRINOS.Size = New System.Drawing.Size(40, 21)
        Me.textMZDOPRINOS.TabIndex = 6
        Me.textMZDOPRINOS.Tag = "MZDOPRINOS"
        '
        'label1PZDOPRINOS, textPZDOPRINOS
        '
        Me.label1PZDOPRINOS.Location = New System.Drawing.Point(3, 186)
        Me.label1PZDOPRINOS.Name = "label1PZDOPRINOS"
        Me.label1PZDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1PZDOPRINOS.Text = "Poziv zaduženja doprinosa:"
        Me.textPZDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textPZDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.PZDOPRINOS"))
        Me.textPZDOPRINOS.Location = New System.Drawing.Point(240, 186)
        Me.textPZDOPRINOS.MaxLength = 22
        Me.textPZDOPRINOS.Name = "textPZDOPRINOS"
        Me.textPZDOPRINOS.Size = New System.Drawing.Size(188, 21)
        Me.textPZDOPRINOS.TabIndex = 7
        Me.textPZDOPRINOS.Tag = "PZDOPRINOS"
        '
        'label1PRIMATELJDOPRINOS1, textPRIMATELJDOPRINOS1
        '
        Me.label1PRIMATELJDOPRINOS1.Location = New System.Drawing.Point(3, 212)
        Me.label1PRIMATELJDOPRINOS1.Name = "label1PRIMATELJDOPRINOS1"
        Me.label1PRIMATELJDOPRINOS1.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJDOPRINOS1.Text = "Primatelj doprinosa:"
        Me.textPRIMATELJDOPRINOS1.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJDOPRINOS1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.PRIMATELJDOPRINOS1"))
        Me.textPRIMATELJDOPRINOS1.Location = New System.Drawing.Point(240, 212)
        Me.textPRIMATELJDOPRINOS1.MaxLength = 20
        Me.textPRIMATELJDOPRINOS1.Name = "textPRIMATELJDOPRINOS1"
        Me.textPRIMATELJDOPRINOS1.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJDOPRINOS1.TabIndex = 8
        Me.textPRIMATELJDOPRINOS1.Tag = "PRIMATELJDOPRINOS1"
        '
        'label1PRIMATELJDOPRINOS2, textPRIMATELJDOPRINOS2
        '
        Me.label1PRIMATELJDOPRINOS2.Location = New System.Drawing.Point(3, 238)
        Me.label1PRIMATELJDOPRINOS2.Name = "label1PRIMATELJDOPRINOS2"
        Me.label1PRIMATELJDOPRINOS2.Size = New System.Drawing.Size(230, 20)
        Me.label1PRIMATELJDOPRINOS2.Text = "Primatelj doprinosa (2):"
        Me.textPRIMATELJDOPRINOS2.ContextMenu = Me.contextMenu1
        Me.textPRIMATELJDOPRINOS2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.PRIMATELJDOPRINOS2"))
        Me.textPRIMATELJDOPRINOS2.Location = New System.Drawing.Point(240, 238)
        Me.textPRIMATELJDOPRINOS2.MaxLength = 20
        Me.textPRIMATELJDOPRINOS2.Name = "textPRIMATELJDOPRINOS2"
        Me.textPRIMATELJDOPRINOS2.Size = New System.Drawing.Size(172, 21)
        Me.textPRIMATELJDOPRINOS2.TabIndex = 9
        Me.textPRIMATELJDOPRINOS2.Tag = "PRIMATELJDOPRINOS2"
        '
        'label1SIFRAOPISAPLACANJADOPRINOS, textSIFRAOPISAPLACANJADOPRINOS
        '
        Me.label1SIFRAOPISAPLACANJADOPRINOS.Location = New System.Drawing.Point(3, 264)
        Me.label1SIFRAOPISAPLACANJADOPRINOS.Name = "label1SIFRAOPISAPLACANJADOPRINOS"
        Me.label1SIFRAOPISAPLACANJADOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1SIFRAOPISAPLACANJADOPRINOS.Text = "Šifra opisa plaćanja doprinosa:"
        Me.textSIFRAOPISAPLACANJADOPRINOS.ContextMenu = Me.contextMenu1
        Me.textSIFRAOPISAPLACANJADOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.SIFRAOPISAPLACANJADOPRINOS"))
        Me.textSIFRAOPISAPLACANJADOPRINOS.Location = New System.Drawing.Point(240, 264)
        Me.textSIFRAOPISAPLACANJADOPRINOS.MaxLength = 2
        Me.textSIFRAOPISAPLACANJADOPRINOS.Name = "textSIFRAOPISAPLACANJADOPRINOS"
        Me.textSIFRAOPISAPLACANJADOPRINOS.Size = New System.Drawing.Size(40, 21)
        Me.textSIFRAOPISAPLACANJADOPRINOS.TabIndex = 10
        Me.textSIFRAOPISAPLACANJADOPRINOS.Tag = "SIFRAOPISAPLACANJADOPRINOS"
        '
        'label1OPISPLACANJADOPRINOS, textOPISPLACANJADOPRINOS
        '
        Me.label1OPISPLACANJADOPRINOS.Location = New System.Drawing.Point(3, 290)
        Me.label1OPISPLACANJADOPRINOS.Name = "label1OPISPLACANJADOPRINOS"
        Me.label1OPISPLACANJADOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1OPISPLACANJADOPRINOS.Text = "Opis plaćanja doprinosa:"
        Me.textOPISPLACANJADOPRINOS.ContextMenu = Me.contextMenu1
        Me.textOPISPLACANJADOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.OPISPLACANJADOPRINOS"))
        Me.textOPISPLACANJADOPRINOS.Location = New System.Drawing.Point(240, 290)
        Me.textOPISPLACANJADOPRINOS.MaxLength = 36
        Me.textOPISPLACANJADOPRINOS.Name = "textOPISPLACANJADOPRINOS"
        Me.textOPISPLACANJADOPRINOS.Size = New System.Drawing.Size(300, 21)
        Me.textOPISPLACANJADOPRINOS.TabIndex = 11
        Me.textOPISPLACANJADOPRINOS.Tag = "OPISPLACANJADOPRINOS"
        '
        'label1VBDIDOPRINOS, textVBDIDOPRINOS
        '
        Me.label1VBDIDOPRINOS.Location = New System.Drawing.Point(3, 316)
        Me.label1VBDIDOPRINOS.Name = "label1VBDIDOPRINOS"
        Me.label1VBDIDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1VBDIDOPRINOS.Text = "VBDI za doprinos:"
        Me.textVBDIDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textVBDIDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.VBDIDOPRINOS"))
        Me.textVBDIDOPRINOS.Location = New System.Drawing.Point(240, 316)
        Me.textVBDIDOPRINOS.MaxLength = 7
        Me.textVBDIDOPRINOS.Name = "textVBDIDOPRINOS"
        Me.textVBDIDOPRINOS.Size = New System.Drawing.Size(68, 21)
        Me.textVBDIDOPRINOS.TabIndex = 12
        Me.textVBDIDOPRINOS.Tag = "VBDIDOPRINOS"
        '
        'label1ZRNDOPRINOS, textZRNDOPRINOS
        '
        Me.label1ZRNDOPRINOS.Location = New System.Drawing.Point(3, 342)
        Me.label1ZRNDOPRINOS.Name = "label1ZRNDOPRINOS"
        Me.label1ZRNDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1ZRNDOPRINOS.Text = "Žiro račun za doprinos:"
        Me.textZRNDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textZRNDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.ZRNDOPRINOS"))
        Me.textZRNDOPRINOS.Location = New System.Drawing.Point(240, 342)
        Me.textZRNDOPRINOS.MaxLength = 10
        Me.textZRNDOPRINOS.Name = "textZRNDOPRINOS"
        Me.textZRNDOPRINOS.Size = New System.Drawing.Size(92, 21)
        Me.textZRNDOPRINOS.TabIndex = 13
        Me.textZRNDOPRINOS.Tag = "ZRNDOPRINOS"
        '
        'label1MINDOPRINOS, textMINDOPRINOS
        '
        Me.label1MINDOPRINOS.Location = New System.Drawing.Point(3, 368)
        Me.label1MINDOPRINOS.Name = "label1MINDOPRINOS"
        Me.label1MINDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1MINDOPRINOS.Text = "Minimalna osnovica za obračun doprinosa:"
        Me.textMINDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textMINDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.MINDOPRINOS"))
        Me.textMINDOPRINOS.Location = New System.Drawing.Point(240, 368)
        Me.textMINDOPRINOS.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textMINDOPRINOS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textMINDOPRINOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textMINDOPRINOS.Nullable = False
        Me.textMINDOPRINOS.Name = "textMINDOPRINOS"
        Me.textMINDOPRINOS.Size = New System.Drawing.Size(100, 21)
        Me.textMINDOPRINOS.TabIndex = 14
        Me.textMINDOPRINOS.Tag = "MINDOPRINOS"
        '
        'label1MAXDOPRINOS, textMAXDOPRINOS
        '
        Me.label1MAXDOPRINOS.Location = New System.Drawing.Point(3, 394)
        Me.label1MAXDOPRINOS.Name = "label1MAXDOPRINOS"
        Me.label1MAXDOPRINOS.Size = New System.Drawing.Size(230, 20)
        Me.label1MAXDOPRINOS.Text = "Maksimalna osnovica za obračun doprinosa:"
        Me.textMAXDOPRINOS.ContextMenu = Me.contextMenu1
        Me.textMAXDOPRINOS.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.MAXDOPRINOS"))
        Me.textMAXDOPRINOS.Location = New System.Drawing.Point(240, 394)
        Me.textMAXDOPRINOS.MaskInput = "{LOC}-nnnnnnnnn.nn"
        Me.textMAXDOPRINOS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Decimal
        Me.textMAXDOPRINOS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textMAXDOPRINOS.Nullable = False
        Me.textMAXDOPRINOS.Name = "textMAXDOPRINOS"
        Me.textMAXDOPRINOS.Size = New System.Drawing.Size(100, 21)
        Me.textMAXDOPRINOS.TabIndex = 15
        Me.textMAXDOPRINOS.Tag = "MAXDOPRINOS"
        '
        'label1VRIJEDIOD, datePickerVRIJEDIOD
        '
        Me.label1VRIJEDIOD.Location = New System.Drawing.Point(3, 420)
        Me.label1VRIJEDIOD.Name = "label1VRIJEDIOD"
        Me.label1VRIJEDIOD.Size = New System.Drawing.Size(230, 20)
        Me.label1VRIJEDIOD.Text = "Vrijedi od:"
        Me.datePickerVRIJEDIOD.ContextMenu = Me.contextMenu1
        Me.datePickerVRIJEDIOD.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.VRIJEDIOD"))
        Me.datePickerVRIJEDIOD.Location = New System.Drawing.Point(240, 420)
        Me.datePickerVRIJEDIOD.Nullable = True
        Me.datePickerVRIJEDIOD.Name = "datePickerVRIJEDIOD"
        Me.datePickerVRIJEDIOD.Size = New System.Drawing.Size(110, 21)
        Me.datePickerVRIJEDIOD.TabIndex = 16
        Me.datePickerVRIJEDIOD.Tag = "VRIJEDIOD"
        '
        'label1VRIJEDIDO, datePickerVRIJEDIDO
        '
        Me.label1VRIJEDIDO.Location = New System.Drawing.Point(3, 446)
        Me.label1VRIJEDIDO.Name = "label1VRIJEDIDO"
        Me.label1VRIJEDIDO.Size = New System.Drawing.Size(230, 20)
        Me.label1VRIJEDIDO.Text = "Vrijedi do:"
        Me.datePickerVRIJEDIDO.ContextMenu = Me.contextMenu1
        Me.datePickerVRIJEDIDO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsDOPRINOSDataSet1, "DOPRINOS.VRIJEDIDO"))
        Me.datePickerVRIJEDIDO.Location = New System.Drawing.Point(240, 446)
        Me.datePickerVRIJEDIDO.Nullable = True
        Me.datePickerVRIJEDIDO.Name = "datePickerVRIJEDIDO"
        Me.datePickerVRIJEDIDO.Size = New System.Drawing.Size(110, 21)
        Me.datePickerVRIJEDIDO.TabIndex = 17
        Me.datePickerVRIJEDIDO.Tag = "VRIJEDIDO"
        '
        'Form_Fill_Panel
        '
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1NAZIVDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDVRSTADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDVRSTADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textNAZIVVRSTADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1STOPA)
        Me.Form_Fill_Panel.Controls.Add(Me.textSTOPA)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MODOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textMODOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PODOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textPODOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MZDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textMZDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PZDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textPZDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJDOPRINOS1)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJDOPRINOS1)
        Me.Form_Fill_Panel.Controls.Add(Me.label1PRIMATELJDOPRINOS2)
        Me.Form_Fill_Panel.Controls.Add(Me.textPRIMATELJDOPRINOS2)
        Me.Form_Fill_Panel.Controls.Add(Me.label1SIFRAOPISAPLACANJADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textSIFRAOPISAPLACANJADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1OPISPLACANJADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textOPISPLACANJADOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VBDIDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textVBDIDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZRNDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textZRNDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MINDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textMINDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1MAXDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.textMAXDOPRINOS)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VRIJEDIOD)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerVRIJEDIOD)
        Me.Form_Fill_Panel.Controls.Add(Me.label1VRIJEDIDO)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerVRIJEDIDO)
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Form_Fill_Panel.Size = New System.Drawing.Size(760, 480)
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
        Me.errorProvider1.DataMember = "DOPRINOS"
        Me.errorProvider1.DataSource = Me.dsDOPRINOSDataSet1
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.errorProviderValidator1.ToolTipProvider = Nothing
        '
        'DOPRINOSFormUserControl
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "DOPRINOSFormUserControl"
        Me.Size = New System.Drawing.Size(760, 480)

        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
