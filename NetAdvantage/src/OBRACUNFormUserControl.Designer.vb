Partial Public Class OBRACUNFormUserControl

    ''' <summary>
    ''' The payroll run's editors, one label and editor per OBRACUN column, bound to dsOBRACUNDataSet1
    ''' as ChangeBinding expects, and below them the run's employees and items (grdLevelOBRACUN1,
    ''' bands OBRACUN1 and its OBRACUN1_OBRACUN2..6 children). The context menu's one item sets a
    ''' field to empty.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dsOBRACUNDataSet1 = New ZalbeNex.OBRACUNDataSet()
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider()
        Me.errorProviderValidator1 = New Vallevan.Win.ErrorProviderValidator(Me.components)
        Me.Form_Fill_Panel = New System.Windows.Forms.Panel()
        Me.grdLevelOBRACUN1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.label1IDOBRACUN = New Infragistics.Win.Misc.UltraLabel()
        Me.textIDOBRACUN = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1MJESECOBRACUNA = New Infragistics.Win.Misc.UltraLabel()
        Me.textMJESECOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1GODINAOBRACUNA = New Infragistics.Win.Misc.UltraLabel()
        Me.textGODINAOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1MJESECISPLATE = New Infragistics.Win.Misc.UltraLabel()
        Me.textMJESECISPLATE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1GODINAISPLATE = New Infragistics.Win.Misc.UltraLabel()
        Me.textGODINAISPLATE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1DATUMISPLATE = New Infragistics.Win.Misc.UltraLabel()
        Me.datePickerDATUMISPLATE = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.label1tjednifondsatiobracun = New Infragistics.Win.Misc.UltraLabel()
        Me.texttjednifondsatiobracun = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1MJESECNIFONDSATIOBRACUN = New Infragistics.Win.Misc.UltraLabel()
        Me.textMJESECNIFONDSATIOBRACUN = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1OSNOVNIOO = New Infragistics.Win.Misc.UltraLabel()
        Me.textOSNOVNIOO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1OBRACUNSKAOSNOVICA = New Infragistics.Win.Misc.UltraLabel()
        Me.textOBRACUNSKAOSNOVICA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1DATUMOBRACUNASTAZA = New Infragistics.Win.Misc.UltraLabel()
        Me.datePickerDATUMOBRACUNASTAZA = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.label1OBRPOSTOTNIH = New Infragistics.Win.Misc.UltraLabel()
        Me.checkOBRPOSTOTNIH = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1OBRFIKSNIH = New Infragistics.Win.Misc.UltraLabel()
        Me.checkOBRFIKSNIH = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1OBRKREDITNIH = New Infragistics.Win.Misc.UltraLabel()
        Me.checkOBRKREDITNIH = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1ZAKLJ = New Infragistics.Win.Misc.UltraLabel()
        Me.checkZAKLJ = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1SVRHAOBRACUNA = New Infragistics.Win.Misc.UltraLabel()
        Me.textSVRHAOBRACUNA = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Form_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Postavi praznu vrijednost"
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.dsOBRACUNDataSet1
        Me.dsOBRACUNDataSet1.DataSetName = "OBRACUNDataSet"
        Me.dsOBRACUNDataSet1.Locale = New System.Globalization.CultureInfo("hr-HR")
        Me.label1IDOBRACUN.Location = New System.Drawing.Point(8, 8)
        Me.label1IDOBRACUN.Name = "label1IDOBRACUN"
        Me.label1IDOBRACUN.Size = New System.Drawing.Size(170, 20)
        Me.label1IDOBRACUN.Text = "Šifra obračuna:"
        Me.textIDOBRACUN.ContextMenu = Me.contextMenu1
        Me.textIDOBRACUN.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBRACUNDataSet1, "OBRACUN.IDOBRACUN"))
        Me.textIDOBRACUN.Location = New System.Drawing.Point(180, 8)
        Me.textIDOBRACUN.Name = "textIDOBRACUN"
        Me.textIDOBRACUN.Size = New System.Drawing.Size(140, 21)
        Me.textIDOBRACUN.TabIndex = 0
        Me.Form_Fill_Panel.Controls.Add(Me.label1IDOBRACUN)
        Me.Form_Fill_Panel.Controls.Add(Me.textIDOBRACUN)
        Me.label1MJESECOBRACUNA.Location = New System.Drawing.Point(8, 32)
        Me.label1MJESECOBRACUNA.Name = "label1MJESECOBRACUNA"
        Me.label1MJESECOBRACUNA.Size = New System.Drawing.Size(170, 20)
        Me.label1MJESECOBRACUNA.Text = "Mjesec obračuna:"
        Me.textMJESECOBRACUNA.ContextMenu = Me.contextMenu1
        Me.textMJESECOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBRACUNDataSet1, "OBRACUN.MJESECOBRACUNA"))
        Me.textMJESECOBRACUNA.Location = New System.Drawing.Point(180, 32)
        Me.textMJESECOBRACUNA.Name = "textMJESECOBRACUNA"
        Me.textMJESECOBRACUNA.Size = New System.Drawing.Size(140, 21)
        Me.textMJESECOBRACUNA.TabIndex = 1
        Me.Form_Fill_Panel.Controls.Add(Me.label1MJESECOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textMJESECOBRACUNA)
        Me.label1GODINAOBRACUNA.Location = New System.Drawing.Point(8, 56)
        Me.label1GODINAOBRACUNA.Name = "label1GODINAOBRACUNA"
        Me.label1GODINAOBRACUNA.Size = New System.Drawing.Size(170, 20)
        Me.label1GODINAOBRACUNA.Text = "Godina obračuna:"
        Me.textGODINAOBRACUNA.ContextMenu = Me.contextMenu1
        Me.textGODINAOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBRACUNDataSet1, "OBRACUN.GODINAOBRACUNA"))
        Me.textGODINAOBRACUNA.Location = New System.Drawing.Point(180, 56)
        Me.textGODINAOBRACUNA.Name = "textGODINAOBRACUNA"
        Me.textGODINAOBRACUNA.Size = New System.Drawing.Size(140, 21)
        Me.textGODINAOBRACUNA.TabIndex = 2
        Me.Form_Fill_Panel.Controls.Add(Me.label1GODINAOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textGODINAOBRACUNA)
        Me.label1MJESECISPLATE.Location = New System.Drawing.Point(8, 80)
        Me.label1MJESECISPLATE.Name = "label1MJESECISPLATE"
        Me.label1MJESECISPLATE.Size = New System.Drawing.Size(170, 20)
        Me.label1MJESECISPLATE.Text = "Mjesec isplate:"
        Me.textMJESECISPLATE.ContextMenu = Me.contextMenu1
        Me.textMJESECISPLATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBRACUNDataSet1, "OBRACUN.MJESECISPLATE"))
        Me.textMJESECISPLATE.Location = New System.Drawing.Point(180, 80)
        Me.textMJESECISPLATE.Name = "textMJESECISPLATE"
        Me.textMJESECISPLATE.Size = New System.Drawing.Size(140, 21)
        Me.textMJESECISPLATE.TabIndex = 3
        Me.Form_Fill_Panel.Controls.Add(Me.label1MJESECISPLATE)
        Me.Form_Fill_Panel.Controls.Add(Me.textMJESECISPLATE)
        Me.label1GODINAISPLATE.Location = New System.Drawing.Point(8, 104)
        Me.label1GODINAISPLATE.Name = "label1GODINAISPLATE"
        Me.label1GODINAISPLATE.Size = New System.Drawing.Size(170, 20)
        Me.label1GODINAISPLATE.Text = "Godina isplate:"
        Me.textGODINAISPLATE.ContextMenu = Me.contextMenu1
        Me.textGODINAISPLATE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBRACUNDataSet1, "OBRACUN.GODINAISPLATE"))
        Me.textGODINAISPLATE.Location = New System.Drawing.Point(180, 104)
        Me.textGODINAISPLATE.Name = "textGODINAISPLATE"
        Me.textGODINAISPLATE.Size = New System.Drawing.Size(140, 21)
        Me.textGODINAISPLATE.TabIndex = 4
        Me.Form_Fill_Panel.Controls.Add(Me.label1GODINAISPLATE)
        Me.Form_Fill_Panel.Controls.Add(Me.textGODINAISPLATE)
        Me.label1DATUMISPLATE.Location = New System.Drawing.Point(8, 128)
        Me.label1DATUMISPLATE.Name = "label1DATUMISPLATE"
        Me.label1DATUMISPLATE.Size = New System.Drawing.Size(170, 20)
        Me.label1DATUMISPLATE.Text = "Datum isplate:"
        Me.datePickerDATUMISPLATE.ContextMenu = Me.contextMenu1
        Me.datePickerDATUMISPLATE.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBRACUNDataSet1, "OBRACUN.DATUMISPLATE"))
        Me.datePickerDATUMISPLATE.Location = New System.Drawing.Point(180, 128)
        Me.datePickerDATUMISPLATE.Name = "datePickerDATUMISPLATE"
        Me.datePickerDATUMISPLATE.Size = New System.Drawing.Size(140, 21)
        Me.datePickerDATUMISPLATE.TabIndex = 5
        Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMISPLATE)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMISPLATE)
        Me.label1tjednifondsatiobracun.Location = New System.Drawing.Point(8, 152)
        Me.label1tjednifondsatiobracun.Name = "label1tjednifondsatiobracun"
        Me.label1tjednifondsatiobracun.Size = New System.Drawing.Size(170, 20)
        Me.label1tjednifondsatiobracun.Text = "Tjedni fond sati:"
        Me.texttjednifondsatiobracun.ContextMenu = Me.contextMenu1
        Me.texttjednifondsatiobracun.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBRACUNDataSet1, "OBRACUN.tjednifondsatiobracun"))
        Me.texttjednifondsatiobracun.Location = New System.Drawing.Point(180, 152)
        Me.texttjednifondsatiobracun.Name = "texttjednifondsatiobracun"
        Me.texttjednifondsatiobracun.Size = New System.Drawing.Size(140, 21)
        Me.texttjednifondsatiobracun.TabIndex = 6
        Me.Form_Fill_Panel.Controls.Add(Me.label1tjednifondsatiobracun)
        Me.Form_Fill_Panel.Controls.Add(Me.texttjednifondsatiobracun)
        Me.label1MJESECNIFONDSATIOBRACUN.Location = New System.Drawing.Point(8, 176)
        Me.label1MJESECNIFONDSATIOBRACUN.Name = "label1MJESECNIFONDSATIOBRACUN"
        Me.label1MJESECNIFONDSATIOBRACUN.Size = New System.Drawing.Size(170, 20)
        Me.label1MJESECNIFONDSATIOBRACUN.Text = "Mjesečni fond sati:"
        Me.textMJESECNIFONDSATIOBRACUN.ContextMenu = Me.contextMenu1
        Me.textMJESECNIFONDSATIOBRACUN.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBRACUNDataSet1, "OBRACUN.MJESECNIFONDSATIOBRACUN"))
        Me.textMJESECNIFONDSATIOBRACUN.Location = New System.Drawing.Point(180, 176)
        Me.textMJESECNIFONDSATIOBRACUN.Name = "textMJESECNIFONDSATIOBRACUN"
        Me.textMJESECNIFONDSATIOBRACUN.Size = New System.Drawing.Size(140, 21)
        Me.textMJESECNIFONDSATIOBRACUN.TabIndex = 7
        Me.Form_Fill_Panel.Controls.Add(Me.label1MJESECNIFONDSATIOBRACUN)
        Me.Form_Fill_Panel.Controls.Add(Me.textMJESECNIFONDSATIOBRACUN)
        Me.label1OSNOVNIOO.Location = New System.Drawing.Point(8, 200)
        Me.label1OSNOVNIOO.Name = "label1OSNOVNIOO"
        Me.label1OSNOVNIOO.Size = New System.Drawing.Size(170, 20)
        Me.label1OSNOVNIOO.Text = "Osnovni osobni odbitak:"
        Me.textOSNOVNIOO.ContextMenu = Me.contextMenu1
        Me.textOSNOVNIOO.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBRACUNDataSet1, "OBRACUN.OSNOVNIOO"))
        Me.textOSNOVNIOO.Location = New System.Drawing.Point(180, 200)
        Me.textOSNOVNIOO.Name = "textOSNOVNIOO"
        Me.textOSNOVNIOO.Size = New System.Drawing.Size(140, 21)
        Me.textOSNOVNIOO.TabIndex = 8
        Me.Form_Fill_Panel.Controls.Add(Me.label1OSNOVNIOO)
        Me.Form_Fill_Panel.Controls.Add(Me.textOSNOVNIOO)
        Me.label1OBRACUNSKAOSNOVICA.Location = New System.Drawing.Point(8, 224)
        Me.label1OBRACUNSKAOSNOVICA.Name = "label1OBRACUNSKAOSNOVICA"
        Me.label1OBRACUNSKAOSNOVICA.Size = New System.Drawing.Size(170, 20)
        Me.label1OBRACUNSKAOSNOVICA.Text = "Obračunska osnovica:"
        Me.textOBRACUNSKAOSNOVICA.ContextMenu = Me.contextMenu1
        Me.textOBRACUNSKAOSNOVICA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBRACUNDataSet1, "OBRACUN.OBRACUNSKAOSNOVICA"))
        Me.textOBRACUNSKAOSNOVICA.Location = New System.Drawing.Point(180, 224)
        Me.textOBRACUNSKAOSNOVICA.Name = "textOBRACUNSKAOSNOVICA"
        Me.textOBRACUNSKAOSNOVICA.Size = New System.Drawing.Size(140, 21)
        Me.textOBRACUNSKAOSNOVICA.TabIndex = 9
        Me.Form_Fill_Panel.Controls.Add(Me.label1OBRACUNSKAOSNOVICA)
        Me.Form_Fill_Panel.Controls.Add(Me.textOBRACUNSKAOSNOVICA)
        Me.label1DATUMOBRACUNASTAZA.Location = New System.Drawing.Point(8, 248)
        Me.label1DATUMOBRACUNASTAZA.Name = "label1DATUMOBRACUNASTAZA"
        Me.label1DATUMOBRACUNASTAZA.Size = New System.Drawing.Size(170, 20)
        Me.label1DATUMOBRACUNASTAZA.Text = "Datum obračuna staža:"
        Me.datePickerDATUMOBRACUNASTAZA.ContextMenu = Me.contextMenu1
        Me.datePickerDATUMOBRACUNASTAZA.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dsOBRACUNDataSet1, "OBRACUN.DATUMOBRACUNASTAZA"))
        Me.datePickerDATUMOBRACUNASTAZA.Location = New System.Drawing.Point(180, 248)
        Me.datePickerDATUMOBRACUNASTAZA.Name = "datePickerDATUMOBRACUNASTAZA"
        Me.datePickerDATUMOBRACUNASTAZA.Size = New System.Drawing.Size(140, 21)
        Me.datePickerDATUMOBRACUNASTAZA.TabIndex = 10
        Me.Form_Fill_Panel.Controls.Add(Me.label1DATUMOBRACUNASTAZA)
        Me.Form_Fill_Panel.Controls.Add(Me.datePickerDATUMOBRACUNASTAZA)
        Me.label1OBRPOSTOTNIH.Location = New System.Drawing.Point(8, 272)
        Me.label1OBRPOSTOTNIH.Name = "label1OBRPOSTOTNIH"
        Me.label1OBRPOSTOTNIH.Size = New System.Drawing.Size(170, 20)
        Me.label1OBRPOSTOTNIH.Text = "Obračun postotnih obustava:"
        Me.checkOBRPOSTOTNIH.ContextMenu = Me.contextMenu1
        Me.checkOBRPOSTOTNIH.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsOBRACUNDataSet1, "OBRACUN.OBRPOSTOTNIH"))
        Me.checkOBRPOSTOTNIH.Location = New System.Drawing.Point(180, 272)
        Me.checkOBRPOSTOTNIH.Name = "checkOBRPOSTOTNIH"
        Me.checkOBRPOSTOTNIH.Size = New System.Drawing.Size(140, 21)
        Me.checkOBRPOSTOTNIH.TabIndex = 11
        Me.Form_Fill_Panel.Controls.Add(Me.label1OBRPOSTOTNIH)
        Me.Form_Fill_Panel.Controls.Add(Me.checkOBRPOSTOTNIH)
        Me.label1OBRFIKSNIH.Location = New System.Drawing.Point(8, 296)
        Me.label1OBRFIKSNIH.Name = "label1OBRFIKSNIH"
        Me.label1OBRFIKSNIH.Size = New System.Drawing.Size(170, 20)
        Me.label1OBRFIKSNIH.Text = "Obračun fiksnih obustava:"
        Me.checkOBRFIKSNIH.ContextMenu = Me.contextMenu1
        Me.checkOBRFIKSNIH.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsOBRACUNDataSet1, "OBRACUN.OBRFIKSNIH"))
        Me.checkOBRFIKSNIH.Location = New System.Drawing.Point(180, 296)
        Me.checkOBRFIKSNIH.Name = "checkOBRFIKSNIH"
        Me.checkOBRFIKSNIH.Size = New System.Drawing.Size(140, 21)
        Me.checkOBRFIKSNIH.TabIndex = 12
        Me.Form_Fill_Panel.Controls.Add(Me.label1OBRFIKSNIH)
        Me.Form_Fill_Panel.Controls.Add(Me.checkOBRFIKSNIH)
        Me.label1OBRKREDITNIH.Location = New System.Drawing.Point(8, 320)
        Me.label1OBRKREDITNIH.Name = "label1OBRKREDITNIH"
        Me.label1OBRKREDITNIH.Size = New System.Drawing.Size(170, 20)
        Me.label1OBRKREDITNIH.Text = "Obračun kreditnih obustava:"
        Me.checkOBRKREDITNIH.ContextMenu = Me.contextMenu1
        Me.checkOBRKREDITNIH.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsOBRACUNDataSet1, "OBRACUN.OBRKREDITNIH"))
        Me.checkOBRKREDITNIH.Location = New System.Drawing.Point(180, 320)
        Me.checkOBRKREDITNIH.Name = "checkOBRKREDITNIH"
        Me.checkOBRKREDITNIH.Size = New System.Drawing.Size(140, 21)
        Me.checkOBRKREDITNIH.TabIndex = 13
        Me.Form_Fill_Panel.Controls.Add(Me.label1OBRKREDITNIH)
        Me.Form_Fill_Panel.Controls.Add(Me.checkOBRKREDITNIH)
        Me.label1ZAKLJ.Location = New System.Drawing.Point(8, 344)
        Me.label1ZAKLJ.Name = "label1ZAKLJ"
        Me.label1ZAKLJ.Size = New System.Drawing.Size(170, 20)
        Me.label1ZAKLJ.Text = "Zaključen:"
        Me.checkZAKLJ.ContextMenu = Me.contextMenu1
        Me.checkZAKLJ.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.dsOBRACUNDataSet1, "OBRACUN.ZAKLJ"))
        Me.checkZAKLJ.Location = New System.Drawing.Point(180, 344)
        Me.checkZAKLJ.Name = "checkZAKLJ"
        Me.checkZAKLJ.Size = New System.Drawing.Size(140, 21)
        Me.checkZAKLJ.TabIndex = 14
        Me.Form_Fill_Panel.Controls.Add(Me.label1ZAKLJ)
        Me.Form_Fill_Panel.Controls.Add(Me.checkZAKLJ)
        Me.label1SVRHAOBRACUNA.Location = New System.Drawing.Point(8, 368)
        Me.label1SVRHAOBRACUNA.Name = "label1SVRHAOBRACUNA"
        Me.label1SVRHAOBRACUNA.Size = New System.Drawing.Size(170, 20)
        Me.label1SVRHAOBRACUNA.Text = "Svrha obračuna:"
        Me.textSVRHAOBRACUNA.ContextMenu = Me.contextMenu1
        Me.textSVRHAOBRACUNA.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dsOBRACUNDataSet1, "OBRACUN.SVRHAOBRACUNA"))
        Me.textSVRHAOBRACUNA.Location = New System.Drawing.Point(180, 368)
        Me.textSVRHAOBRACUNA.Name = "textSVRHAOBRACUNA"
        Me.textSVRHAOBRACUNA.Size = New System.Drawing.Size(300, 21)
        Me.textSVRHAOBRACUNA.TabIndex = 15
        Me.Form_Fill_Panel.Controls.Add(Me.label1SVRHAOBRACUNA)
        Me.Form_Fill_Panel.Controls.Add(Me.textSVRHAOBRACUNA)
        Me.grdLevelOBRACUN1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdLevelOBRACUN1.DataMember = "OBRACUN1"
        Me.grdLevelOBRACUN1.DataSource = Me.dsOBRACUNDataSet1
        Me.grdLevelOBRACUN1.Location = New System.Drawing.Point(8, 396)
        Me.grdLevelOBRACUN1.Name = "grdLevelOBRACUN1"
        Me.grdLevelOBRACUN1.Size = New System.Drawing.Size(620, 240)
        Me.grdLevelOBRACUN1.TabIndex = 16
        Me.Form_Fill_Panel.Controls.Add(Me.grdLevelOBRACUN1)
        Me.Form_Fill_Panel.AutoScroll = True
        Me.Form_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form_Fill_Panel.Name = "Form_Fill_Panel"
        Me.Controls.Add(Me.Form_Fill_Panel)
        Me.Name = "OBRACUNFormUserControl"
        Me.Size = New System.Drawing.Size(640, 644)
        Me.Form_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
