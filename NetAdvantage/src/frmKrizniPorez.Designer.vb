Partial Class frmKrizniPorez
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

    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraNumericEditor8 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UltraNumericEditor11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraNumericEditor12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraNumericEditor13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraNumericEditor15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraCurrencyEditor2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dvKrizniPorez As System.Data.DataView
    Friend WithEvents dsKrizniPorez As KrizniPorezDS
    Friend WithEvents daKrizniPorez As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlConn As System.Data.SqlClient.SqlConnection
    Friend WithEvents UltraTextEditor6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor7 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("KrizniPorez", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezID", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezStopa")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezIznos")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezNaRazliku")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezModelOdobrenja")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezPozivOdobrenja")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezModelZaduzenja")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezPozivZaduzenja")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezPrimatelj1")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezPrimatelj2")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezPrimateljVBDI")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezPrimateljRacun")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezSifraOpisaPlacanja")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KrizniPorezOpisPlacanja")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsKrizniPorez = New KrizniPorezDS
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.dvKrizniPorez = New System.Data.DataView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraNumericEditor8 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.UltraNumericEditor11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraNumericEditor15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraCurrencyEditor2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.daKrizniPorez = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConn = New System.Data.SqlClient.SqlConnection
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        Me.UltraTextEditor6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsKrizniPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvKrizniPorez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCurrencyEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "KrizniPorez"
        Me.UltraGrid2.DataSource = Me.dsKrizniPorez
        UltraGridColumn1.Header.Caption = "Red.br."
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 32
        UltraGridColumn2.Header.Caption = "Stopa"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 47
        UltraGridColumn3.Header.Caption = "Iznos"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 70
        UltraGridColumn4.Header.Caption = "Samo na razliku"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.Header.Caption = "Mo.odo."
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.Header.Caption = "Poziv odobrenja"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn7.Header.Caption = "Mo.zad."
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn8.Header.Caption = "Poziv zaduzenja"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn9.Header.Caption = "Primatelj (red 1)"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn10.Header.Caption = "Primatelj (red 2)"
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn11.Header.Caption = "Primatelj VBDI"
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn12.Header.Caption = "Primatelj Racun"
        UltraGridColumn12.Header.VisiblePosition = 12
        UltraGridColumn13.Header.Caption = "Sif.op.pla."
        UltraGridColumn13.Header.VisiblePosition = 11
        UltraGridColumn14.Header.Caption = "Opis placanja"
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Verdana"
        Appearance15.FontData.SizeInPoints = 8.0!
        Appearance15.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Header.Appearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.MidnightBlue
        Appearance16.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.HeaderAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.Lavender
        UltraGridBand1.Override.RowAlternateAppearance = Appearance17
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand1.Override.RowAppearance = Appearance18
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        UltraGridBand1.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Dialog
        Appearance19.BackColor = System.Drawing.Color.CadetBlue
        Appearance19.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand1.Override.SelectedRowAppearance = Appearance19
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 9.0!
        Appearance20.FontData.UnderlineAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance21
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance22
        Me.UltraGrid2.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        Me.UltraGrid2.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        Me.UltraGrid2.Enabled = False
        Me.UltraGrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(8, 8)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(602, 176)
        Me.UltraGrid2.TabIndex = 1
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dsKrizniPorez
        '
        Me.dsKrizniPorez.DataSetName = "KrizniPorezDS"
        Me.dsKrizniPorez.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.DataBindings.Add(New System.Windows.Forms.Binding("CheckedValue", Me.dvKrizniPorez, "KrizniPorezNaRazliku"))
        Me.UltraCheckEditor1.Enabled = False
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(220, 208)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(120, 21)
        Me.UltraCheckEditor1.TabIndex = 4
        Me.UltraCheckEditor1.Text = "Samo na razliku?"
        '
        'dvKrizniPorez
        '
        Me.dvKrizniPorez.Table = Me.dsKrizniPorez.KrizniPorez
        '
        'Label1
        '
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(8, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 21)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Red.br."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(64, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 21)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Stopa"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(120, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 21)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Iznos"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(432, 332)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(84, 28)
        Me.UltraButton1.TabIndex = 10
        Me.UltraButton1.Text = "Spremi"
        '
        'UltraNumericEditor8
        '
        Me.UltraNumericEditor8.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dvKrizniPorez, "KrizniPorezSifraOpisaPlacanja"))
        Me.UltraNumericEditor8.Location = New System.Drawing.Point(8, 340)
        Me.UltraNumericEditor8.MaskInput = "##"
        Me.UltraNumericEditor8.MaxValue = 99
        Me.UltraNumericEditor8.MinValue = 0
        Me.UltraNumericEditor8.Name = "UltraNumericEditor8"
        Me.UltraNumericEditor8.Size = New System.Drawing.Size(40, 21)
        Me.UltraNumericEditor8.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 21)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Mo.odo."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(64, 276)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 20)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Poziv zad."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 276)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 21)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Mo.zad."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(64, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 21)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Poziv odob."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(64, 320)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(296, 21)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Opis placanj."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 21)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Sif.op.pla."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(220, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 21)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Primatelj (red 2)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(220, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 21)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Primatelj (red 1)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraNumericEditor11
        '
        Me.UltraNumericEditor11.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dvKrizniPorez, "KrizniPorezStopa"))
        Me.UltraNumericEditor11.Enabled = False
        Me.UltraNumericEditor11.Location = New System.Drawing.Point(64, 208)
        Me.UltraNumericEditor11.MaxValue = 99
        Me.UltraNumericEditor11.MinValue = 0
        Me.UltraNumericEditor11.Name = "UltraNumericEditor11"
        Me.UltraNumericEditor11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor11.Size = New System.Drawing.Size(40, 21)
        Me.UltraNumericEditor11.TabIndex = 3
        '
        'UltraNumericEditor12
        '
        Me.UltraNumericEditor12.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dvKrizniPorez, "KrizniPorezModelOdobrenja"))
        Me.UltraNumericEditor12.Location = New System.Drawing.Point(8, 252)
        Me.UltraNumericEditor12.MaskInput = "##"
        Me.UltraNumericEditor12.MaxValue = 99
        Me.UltraNumericEditor12.MinValue = 0
        Me.UltraNumericEditor12.Name = "UltraNumericEditor12"
        Me.UltraNumericEditor12.Size = New System.Drawing.Size(40, 21)
        Me.UltraNumericEditor12.TabIndex = 12
        '
        'UltraNumericEditor13
        '
        Me.UltraNumericEditor13.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dvKrizniPorez, "KrizniPorezID"))
        Me.UltraNumericEditor13.Enabled = False
        Me.UltraNumericEditor13.Location = New System.Drawing.Point(8, 208)
        Me.UltraNumericEditor13.MaxValue = 999
        Me.UltraNumericEditor13.MinValue = 0
        Me.UltraNumericEditor13.Name = "UltraNumericEditor13"
        Me.UltraNumericEditor13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor13.Size = New System.Drawing.Size(40, 21)
        Me.UltraNumericEditor13.TabIndex = 5
        '
        'UltraNumericEditor15
        '
        Me.UltraNumericEditor15.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dvKrizniPorez, "KrizniPorezModelZaduzenja"))
        Me.UltraNumericEditor15.Location = New System.Drawing.Point(8, 296)
        Me.UltraNumericEditor15.MaskInput = "##"
        Me.UltraNumericEditor15.MaxValue = 99
        Me.UltraNumericEditor15.MinValue = 0
        Me.UltraNumericEditor15.Name = "UltraNumericEditor15"
        Me.UltraNumericEditor15.Size = New System.Drawing.Size(40, 21)
        Me.UltraNumericEditor15.TabIndex = 16
        '
        'UltraCurrencyEditor2
        '
        Me.UltraCurrencyEditor2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.dvKrizniPorez, "KrizniPorezIznos"))
        Me.UltraCurrencyEditor2.Enabled = False
        Me.UltraCurrencyEditor2.Location = New System.Drawing.Point(120, 208)
        Me.UltraCurrencyEditor2.MaskInput = "{currency:9.2}"
        Me.UltraCurrencyEditor2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UltraCurrencyEditor2.Name = "UltraCurrencyEditor2"
        Me.UltraCurrencyEditor2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraCurrencyEditor2.Size = New System.Drawing.Size(80, 21)
        Me.UltraCurrencyEditor2.TabIndex = 2
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezPozivOdobrenja"))
        Me.UltraTextEditor1.Location = New System.Drawing.Point(64, 252)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Nullable = False
        Me.UltraTextEditor1.Size = New System.Drawing.Size(140, 21)
        Me.UltraTextEditor1.TabIndex = 28
        '
        'UltraTextEditor2
        '
        Me.UltraTextEditor2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezPozivZaduzenja"))
        Me.UltraTextEditor2.Location = New System.Drawing.Point(64, 296)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Nullable = False
        Me.UltraTextEditor2.Size = New System.Drawing.Size(140, 21)
        Me.UltraTextEditor2.TabIndex = 29
        '
        'UltraTextEditor3
        '
        Me.UltraTextEditor3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezPrimatelj1"))
        Me.UltraTextEditor3.Location = New System.Drawing.Point(220, 252)
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(140, 21)
        Me.UltraTextEditor3.TabIndex = 30
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezPrimatelj2"))
        Me.UltraTextEditor4.Location = New System.Drawing.Point(220, 296)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(140, 21)
        Me.UltraTextEditor4.TabIndex = 31
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezOpisPlacanja"))
        Me.UltraTextEditor5.Location = New System.Drawing.Point(64, 340)
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(296, 21)
        Me.UltraTextEditor5.TabIndex = 32
        '
        'daKrizniPorez
        '
        Me.daKrizniPorez.DeleteCommand = Me.SqlDeleteCommand1
        Me.daKrizniPorez.InsertCommand = Me.SqlInsertCommand1
        Me.daKrizniPorez.SelectCommand = Me.SqlSelectCommand1
        Me.daKrizniPorez.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "KrizniPorez", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KrizniPorezID", "KrizniPorezID"), New System.Data.Common.DataColumnMapping("KrizniPorezStopa", "KrizniPorezStopa"), New System.Data.Common.DataColumnMapping("KrizniPorezIznos", "KrizniPorezIznos"), New System.Data.Common.DataColumnMapping("KrizniPorezNaRazliku", "KrizniPorezNaRazliku"), New System.Data.Common.DataColumnMapping("KrizniPorezModelOdobrenja", "KrizniPorezModelOdobrenja"), New System.Data.Common.DataColumnMapping("KrizniPorezPozivOdobrenja", "KrizniPorezPozivOdobrenja"), New System.Data.Common.DataColumnMapping("KrizniPorezModelZaduzenja", "KrizniPorezModelZaduzenja"), New System.Data.Common.DataColumnMapping("KrizniPorezPozivZaduzenja", "KrizniPorezPozivZaduzenja"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimatelj1", "KrizniPorezPrimatelj1"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimatelj2", "KrizniPorezPrimatelj2"), New System.Data.Common.DataColumnMapping("KrizniPorezSifraOpisaPlacanja", "KrizniPorezSifraOpisaPlacanja"), New System.Data.Common.DataColumnMapping("KrizniPorezOpisPlacanja", "KrizniPorezOpisPlacanja"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimateljVBDI", "KrizniPorezPrimateljVBDI"), New System.Data.Common.DataColumnMapping("KrizniPorezPrimateljRacun", "KrizniPorezPrimateljRacun")})})
        Me.daKrizniPorez.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDeleteCommand1
        '
        Me.SqlDeleteCommand1.CommandText = "DELETE FROM KrizniPorez WHERE (KrizniPorezID = @Original_KrizniPorezID) AND (Kri" & _
            "zniPorezIznos = @Original_KrizniPorezIznos) AND (KrizniPorezModelOdobrenja = @Or" & _
            "iginal_KrizniPorezModelOdobrenja OR @Original_KrizniPorezModelOdobrenja IS NULL " & _
            "AND KrizniPorezModelOdobrenja IS NULL) AND (KrizniPorezModelZaduzenja = @Origina" & _
            "l_KrizniPorezModelZaduzenja OR @Original_KrizniPorezModelZaduzenja IS NULL AND K" & _
            "rizniPorezModelZaduzenja IS NULL) AND (KrizniPorezNaRazliku = @Original_KrizniPo" & _
            "rezNaRazliku) AND (KrizniPorezOpisPlacanja = @Original_KrizniPorezOpisPlacanja O" & _
            "R @Original_KrizniPorezOpisPlacanja IS NULL AND KrizniPorezOpisPlacanja IS NULL)" & _
            " AND (KrizniPorezPozivOdobrenja = @Original_KrizniPorezPozivOdobrenja OR @Origin" & _
            "al_KrizniPorezPozivOdobrenja IS NULL AND KrizniPorezPozivOdobrenja IS NULL) AND " & _
            "(KrizniPorezPozivZaduzenja = @Original_KrizniPorezPozivZaduzenja OR @Original_Kr" & _
            "izniPorezPozivZaduzenja IS NULL AND KrizniPorezPozivZaduzenja IS NULL) AND (Kriz" & _
            "niPorezPrimatelj1 = @Original_KrizniPorezPrimatelj1 OR @Original_KrizniPorezPrim" & _
            "atelj1 IS NULL AND KrizniPorezPrimatelj1 IS NULL) AND (KrizniPorezPrimatelj2 = @" & _
            "Original_KrizniPorezPrimatelj2 OR @Original_KrizniPorezPrimatelj2 IS NULL AND Kr" & _
            "izniPorezPrimatelj2 IS NULL) AND (KrizniPorezPrimateljRacun = @Original_KrizniPo" & _
            "rezPrimateljRacun OR @Original_KrizniPorezPrimateljRacun IS NULL AND KrizniPorez" & _
            "PrimateljRacun IS NULL) AND (KrizniPorezPrimateljVBDI = @Original_KrizniPorezPri" & _
            "mateljVBDI OR @Original_KrizniPorezPrimateljVBDI IS NULL AND KrizniPorezPrimateljV" & _
            "BDI IS NULL) AND (KrizniPorezSifraOpisaPlacanja = @Original_KrizniPorezSifraOpis" & _
            "aPlacanja OR @Original_KrizniPorezSifraOpisaPlacanja IS NULL AND KrizniPorezSifra" & _
            "OpisaPlacanja IS NULL) AND (KrizniPorezStopa = @Original_KrizniPorezStopa)"
        Me.SqlDeleteCommand1.Connection = Me.SqlConn
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezIznos", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezNaRazliku", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezOpisPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj1", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj2", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljRacun", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljVBDI", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezSifraOpisaPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStopa", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO KrizniPorez(KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, Kriz" & _
            "niPorezNaRazliku, KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPo" & _
            "rezModelZaduzenja, KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorez" & _
            "Primatelj2, KrizniPorezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezP" & _
            "rimateljVBDI, KrizniPorezPrimateljRacun) VALUES (@KrizniPorezID, @KrizniPorezSto" & _
            "pa, @KrizniPorezIznos, @KrizniPorezNaRazliku, @KrizniPorezModelOdobrenja, @Krizn" & _
            "iPorezPozivOdobrenja, @KrizniPorezModelZaduzenja, @KrizniPorezPozivZaduzenja, @K" & _
            "rizniPorezPrimatelj1, @KrizniPorezPrimatelj2, @KrizniPorezSifraOpisaPlacanja, @K" & _
            "rizniPorezOpisPlacanja, @KrizniPorezPrimateljVBDI, @KrizniPorezPrimateljRacun); " & _
            "SELECT KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, " & _
            "KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja," & _
            " KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniP" & _
            "orezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI, KrizniP" & _
            "orezPrimateljRacun FROM KrizniPorez WHERE (KrizniPorezID = @KrizniPorezID)"
        Me.SqlInsertCommand1.Connection = Me.SqlConn
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezID", System.Data.SqlDbType.Int, 4, "KrizniPorezID"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStopa", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezIznos", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, "KrizniPorezNaRazliku"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelOdobrenja"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivOdobrenja"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelZaduzenja"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivZaduzenja"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj1"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj2"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, "KrizniPorezSifraOpisaPlacanja"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, "KrizniPorezOpisPlacanja"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljVBDI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljRacun"))
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT KrizniPorezID, KrizniPorezStopa, KrizniPorezIznos, KrizniPorezNaRazliku, " & _
            "KrizniPorezModelOdobrenja, KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja," & _
            " KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1, KrizniPorezPrimatelj2, KrizniP" & _
            "orezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI, KrizniP" & _
            "orezPrimateljRacun FROM KrizniPorez"
        Me.SqlSelectCommand1.Connection = Me.SqlConn
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "UPDATE KrizniPorez SET KrizniPorezID = @KrizniPorezID, KrizniPorezStopa = @Kriz" & _
            "niPorezStopa, KrizniPorezIznos = @KrizniPorezIznos, KrizniPorezNaRazliku = @KrizniP" & _
            "orezNaRazliku, KrizniPorezModelOdobrenja = @KrizniPorezModelOdobrenja, KrizniPor" & _
            "ezPozivOdobrenja = @KrizniPorezPozivOdobrenja, KrizniPorezModelZaduzenja = @Kriz" & _
            "niPorezModelZaduzenja, KrizniPorezPozivZaduzenja = @KrizniPorezPozivZaduzenja, K" & _
            "rizniPorezPrimatelj1 = @KrizniPorezPrimatelj1, KrizniPorezPrimatelj2 = @KrizniPo" & _
            "rezPrimatelj2, KrizniPorezSifraOpisaPlacanja = @KrizniPorezSifraOpisaPlacanja, K" & _
            "rizniPorezOpisPlacanja = @KrizniPorezOpisPlacanja, KrizniPorezPrimateljVBDI = @Kr" & _
            "izniPorezPrimateljVBDI, KrizniPorezPrimateljRacun = @KrizniPorezPrimateljRacun WH" & _
            "ERE (KrizniPorezID = @Original_KrizniPorezID) AND (KrizniPorezIznos = @Original_K" & _
            "rizniPorezIznos) AND (KrizniPorezModelOdobrenja = @Original_KrizniPorezModelOdobr" & _
            "enja OR @Original_KrizniPorezModelOdobrenja IS NULL AND KrizniPorezModelOdobrenja" & _
            " IS NULL) AND (KrizniPorezModelZaduzenja = @Original_KrizniPorezModelZaduzenja OR" & _
            " @Original_KrizniPorezModelZaduzenja IS NULL AND KrizniPorezModelZaduzenja IS NUL" & _
            "L) AND (KrizniPorezNaRazliku = @Original_KrizniPorezNaRazliku) AND (KrizniPorezO" & _
            "pisPlacanja = @Original_KrizniPorezOpisPlacanja OR @Original_KrizniPorezOpisPlaca" & _
            "nja IS NULL AND KrizniPorezOpisPlacanja IS NULL) AND (KrizniPorezPozivOdobrenja =" & _
            " @Original_KrizniPorezPozivOdobrenja OR @Original_KrizniPorezPozivOdobrenja IS NU" & _
            "LL AND KrizniPorezPozivOdobrenja IS NULL) AND (KrizniPorezPozivZaduzenja = @Origi" & _
            "nal_KrizniPorezPozivZaduzenja OR @Original_KrizniPorezPozivZaduzenja IS NULL AND " & _
            "KrizniPorezPozivZaduzenja IS NULL) AND (KrizniPorezPrimatelj1 = @Original_KrizniP" & _
            "orezPrimatelj1 OR @Original_KrizniPorezPrimatelj1 IS NULL AND KrizniPorezPrimatel" & _
            "j1 IS NULL) AND (KrizniPorezPrimatelj2 = @Original_KrizniPorezPrimatelj2 OR @Orig" & _
            "inal_KrizniPorezPrimatelj2 IS NULL AND KrizniPorezPrimatelj2 IS NULL) AND (Krizni" & _
            "PorezPrimateljRacun = @Original_KrizniPorezPrimateljRacun OR @Original_KrizniPore" & _
            "zPrimateljRacun IS NULL AND KrizniPorezPrimateljRacun IS NULL) AND (KrizniPorezPr" & _
            "imateljVBDI = @Original_KrizniPorezPrimateljVBDI OR @Original_KrizniPorezPrimatel" & _
            "jVBDI IS NULL AND KrizniPorezPrimateljVBDI IS NULL) AND (KrizniPorezSifraOpisaPla" & _
            "canja = @Original_KrizniPorezSifraOpisaPlacanja OR @Original_KrizniPorezSifraOpis" & _
            "aPlacanja IS NULL AND KrizniPorezSifraOpisaPlacanja IS NULL) AND (KrizniPorezStop" & _
            "a = @Original_KrizniPorezStopa); SELECT KrizniPorezID, KrizniPorezStopa, KrizniPo" & _
            "rezIznos, KrizniPorezNaRazliku, KrizniPorezModelOdobrenja, KrizniPorezPozivOdobr" & _
            "enja, KrizniPorezModelZaduzenja, KrizniPorezPozivZaduzenja, KrizniPorezPrimatelj1" & _
            ", KrizniPorezPrimatelj2, KrizniPorezSifraOpisaPlacanja, KrizniPorezOpisPlacanja, " & _
            "KrizniPorezPrimateljVBDI, KrizniPorezPrimateljRacun FROM KrizniPorez WHERE (Kriz" & _
            "niPorezID = @KrizniPorezID)"
        Me.SqlUpdateCommand1.Connection = Me.SqlConn
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezID", System.Data.SqlDbType.Int, 4, "KrizniPorezID"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezStopa", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezIznos", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, "KrizniPorezNaRazliku"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelOdobrenja"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivOdobrenja"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, "KrizniPorezModelZaduzenja"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPozivZaduzenja"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj1"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimatelj2"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, "KrizniPorezSifraOpisaPlacanja"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, "KrizniPorezOpisPlacanja"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljVBDI"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, "KrizniPorezPrimateljRacun"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezID", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezID", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezIznos", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezIznos", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelOdobrenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezModelZaduzenja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezModelZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezNaRazliku", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezNaRazliku", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezOpisPlacanja", System.Data.SqlDbType.NVarChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezOpisPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivOdobrenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivOdobrenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPozivZaduzenja", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPozivZaduzenja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj1", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj1", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimatelj2", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimatelj2", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljRacun", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljRacun", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezPrimateljVBDI", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezPrimateljVBDI", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezSifraOpisaPlacanja", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KrizniPorezSifraOpisaPlacanja", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KrizniPorezStopa", System.Data.SqlDbType.[Decimal], 9, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "KrizniPorezStopa", System.Data.DataRowVersion.Original, Nothing))
        '
        'UltraTextEditor6
        '
        Me.UltraTextEditor6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezPrimateljRacun"))
        Me.UltraTextEditor6.Location = New System.Drawing.Point(376, 296)
        Me.UltraTextEditor6.MaxLength = 10
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Nullable = False
        Me.UltraTextEditor6.Size = New System.Drawing.Size(140, 21)
        Me.UltraTextEditor6.TabIndex = 36
        '
        'UltraTextEditor7
        '
        Me.UltraTextEditor7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.dvKrizniPorez, "KrizniPorezPrimateljVBDI"))
        Me.UltraTextEditor7.Location = New System.Drawing.Point(376, 252)
        Me.UltraTextEditor7.MaxLength = 7
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        Me.UltraTextEditor7.Nullable = False
        Me.UltraTextEditor7.Size = New System.Drawing.Size(140, 21)
        Me.UltraTextEditor7.TabIndex = 35
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(376, 276)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 21)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Primatelj Racun"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(376, 232)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 21)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Primatelj VBDI"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton2
        '
        Me.UltraButton2.Location = New System.Drawing.Point(524, 332)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(84, 28)
        Me.UltraButton2.TabIndex = 37
        Me.UltraButton2.Text = "Odustani"
        '
        'frmKrizniPorez
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(618, 376)
        Me.Controls.Add(Me.UltraButton2)
        Me.Controls.Add(Me.UltraTextEditor6)
        Me.Controls.Add(Me.UltraTextEditor7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.UltraTextEditor5)
        Me.Controls.Add(Me.UltraTextEditor4)
        Me.Controls.Add(Me.UltraTextEditor3)
        Me.Controls.Add(Me.UltraTextEditor2)
        Me.Controls.Add(Me.UltraTextEditor1)
        Me.Controls.Add(Me.UltraNumericEditor8)
        Me.Controls.Add(Me.UltraNumericEditor11)
        Me.Controls.Add(Me.UltraNumericEditor12)
        Me.Controls.Add(Me.UltraNumericEditor13)
        Me.Controls.Add(Me.UltraNumericEditor15)
        Me.Controls.Add(Me.UltraCurrencyEditor2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UltraCheckEditor1)
        Me.Controls.Add(Me.UltraGrid2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKrizniPorez"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Definicije Kriznih Poreza"
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsKrizniPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvKrizniPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCurrencyEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
