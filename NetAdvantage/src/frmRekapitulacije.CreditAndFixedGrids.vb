Imports ZalbeNexBusinessFramework
Imports GarraBexComponents

Partial Public Class frmRekapitulacije
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("KREDITNE", -1)
        Dim OBRACUNATO1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATO")
        Dim NAZIVOBUSTAVA1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim IDOBUSTAVA1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA")
        Dim PRIMATELJOBUSTAVA11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim PRIMATELJOBUSTAVA21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim IZNOSUVALUTI1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSUVALUTI")
        Dim PREZIME1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim IME1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim JMBG1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim IDRADNIK1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim NAZIVVALUTA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVALUTA")
        Dim TECAJ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TECAJ")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FIKSNE", -1)
        Dim OBRACUNATO2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATO")
        Dim NAZIVOBUSTAVA2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOBUSTAVA")
        Dim IDOBUSTAVA2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBUSTAVA")
        Dim PRIMATELJOBUSTAVA12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA1")
        Dim PRIMATELJOBUSTAVA22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOBUSTAVA2")
        Dim IZNOSOBUSTAVE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOBUSTAVE")
        Dim PREZIME2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim IME2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim JMBG2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim IDRADNIK2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridLayout2 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout("ddd")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DOPRINOS", -1)
        Dim IDDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOPRINOS")
        Dim NAZIVDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDOPRINOS")
        Dim IDVRSTADOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTADOPRINOS", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim NAZIVVRSTADOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTADOPRINOS")
        Dim STOPA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
        Dim MODOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MODOPRINOS")
        Dim PODOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PODOPRINOS")
        Dim MZDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZDOPRINOS")
        Dim PZDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZDOPRINOS")
        Dim PRIMATELJDOPRINOS1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJDOPRINOS1")
        Dim PRIMATELJDOPRINOS2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJDOPRINOS2")
        Dim SIFRAOPISAPLACANJADOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJADOPRINOS")
        Dim OPISPLACANJADOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJADOPRINOS")
        Dim VBDIDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIDOPRINOS")
        Dim ZRNDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZRNDOPRINOS")
        Dim MINDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MINDOPRINOS")
        Dim MAXDOPRINOS As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXDOPRINOS")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        OBRACUNATO1.Header.Caption = "Obračunato"
        OBRACUNATO1.Header.VisiblePosition = 4
        OBRACUNATO1.MaskInput = "{LOC} n,nnn,nnn.nn"
        NAZIVOBUSTAVA1.Header.Caption = "Obustava"
        NAZIVOBUSTAVA1.Header.VisiblePosition = 0
        NAZIVOBUSTAVA1.Width = 211
        IDOBUSTAVA1.Header.VisiblePosition = 7
        IDOBUSTAVA1.Hidden = True
        PRIMATELJOBUSTAVA11.Header.VisiblePosition = 8
        PRIMATELJOBUSTAVA11.Hidden = True
        PRIMATELJOBUSTAVA21.Header.VisiblePosition = 9
        PRIMATELJOBUSTAVA21.Hidden = True
        IZNOSUVALUTI1.Header.Caption = "Iznos u valuti"
        IZNOSUVALUTI1.Header.VisiblePosition = 1
        IZNOSUVALUTI1.MaskInput = "{LOC} n,nnn,nnn.nn"
        IZNOSUVALUTI1.Width = 87
        PREZIME1.Header.Caption = "Prezime"
        PREZIME1.Header.VisiblePosition = 5
        IME1.Header.Caption = "Ime"
        IME1.Header.VisiblePosition = 6
        JMBG1.Header.VisiblePosition = 10
        JMBG1.Hidden = True
        IDRADNIK1.Header.VisiblePosition = 11
        IDRADNIK1.Hidden = True
        NAZIVVALUTA.Header.Caption = "Valuta"
        NAZIVVALUTA.Header.VisiblePosition = 2
        NAZIVVALUTA.Width = 94
        TECAJ.Header.Caption = "Tečaj"
        TECAJ.Header.VisiblePosition = 3
        TECAJ.MaskInput = "{LOC} n,nnn,nnn.nnnnnnn"
        UltraGridBand10.Columns.AddRange(New Object() {OBRACUNATO1, NAZIVOBUSTAVA1, IDOBUSTAVA1, PRIMATELJOBUSTAVA11, PRIMATELJOBUSTAVA21, IZNOSUVALUTI1, PREZIME1, IME1, JMBG1, _
          IDRADNIK1, NAZIVVALUTA, TECAJ})
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.Name = "Verdana"
        Appearance44.FontData.SizeInPoints = 8.0!
        Appearance44.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand10.Header.Appearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.MidnightBlue
        Appearance45.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand10.Override.HeaderAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.Lavender
        UltraGridBand10.Override.RowAlternateAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand10.Override.RowAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.Color.CadetBlue
        Appearance48.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand10.Override.SelectedRowAppearance = Appearance48
        Me.UltraGrid10.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.UltraGrid10.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance49.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid10.DisplayLayout.CaptionAppearance = Appearance49
        Me.UltraGrid10.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid10.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid10.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid10.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid10.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid10.Name = "UltraGrid10"
        Me.UltraGrid10.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid10.TabIndex = 2
        Me.UltraGrid10.Text = "Kreditne obustave"
        Me.UltraGrid10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]

        Me.UltraGrid8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
         Or System.Windows.Forms.AnchorStyles.Left) _
         Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid8.DataMember = "FIKSNE"
        Me.UltraGrid8.DataSource = Me.DsTotaliUstanove1
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance8.TextHAlignAsString = "Left"
        Me.UltraGrid8.DisplayLayout.Appearance = Appearance8
        OBRACUNATO2.Header.Caption = "Obračunato"
        OBRACUNATO2.Header.VisiblePosition = 2
        OBRACUNATO2.MaskInput = "{LOC} n,nnn,nnn.nn"
        NAZIVOBUSTAVA2.Header.Caption = "Obustava"
        NAZIVOBUSTAVA2.Header.VisiblePosition = 0
        IDOBUSTAVA2.Header.VisiblePosition = 5
        IDOBUSTAVA2.Hidden = True
        PRIMATELJOBUSTAVA12.Header.VisiblePosition = 6
        PRIMATELJOBUSTAVA12.Hidden = True
        PRIMATELJOBUSTAVA22.Header.VisiblePosition = 7
        PRIMATELJOBUSTAVA22.Hidden = True
        IZNOSOBUSTAVE.Header.Caption = "Iznos"
        IZNOSOBUSTAVE.Header.VisiblePosition = 1
        IZNOSOBUSTAVE.MaskInput = "{LOC} n,nnn,nnn.nn"
        PREZIME2.Header.Caption = "Prezime"
        PREZIME2.Header.VisiblePosition = 3
        IME2.Header.Caption = "Ime"
        IME2.Header.VisiblePosition = 4
        JMBG2.Header.VisiblePosition = 8
        JMBG2.Hidden = True
        IDRADNIK2.Header.VisiblePosition = 9
        IDRADNIK2.Hidden = True
        UltraGridBand9.Columns.AddRange(New Object() {OBRACUNATO2, NAZIVOBUSTAVA2, IDOBUSTAVA2, PRIMATELJOBUSTAVA12, PRIMATELJOBUSTAVA22, IZNOSOBUSTAVE, PREZIME2, IME2, JMBG2, IDRADNIK2})
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Verdana"
        Appearance32.FontData.SizeInPoints = 8.0!
        Appearance32.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand9.Header.Appearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.MidnightBlue
        Appearance33.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand9.Override.HeaderAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.Lavender
        UltraGridBand9.Override.RowAlternateAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand9.Override.RowAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.CadetBlue
        Appearance36.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand9.Override.SelectedRowAppearance = Appearance36
        Me.UltraGrid8.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.UltraGrid8.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance37.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid8.DisplayLayout.CaptionAppearance = Appearance37
        Me.UltraGrid8.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid8.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid8.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid8.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance1.TextHAlignAsString = "Left"
        UltraGridLayout2.Appearance = Appearance1
        IDDOPRINOS.Header.VisiblePosition = 0
        NAZIVDOPRINOS.Header.VisiblePosition = 1
        IDVRSTADOPRINOS.Header.VisiblePosition = 2
        NAZIVVRSTADOPRINOS.Header.VisiblePosition = 3
        STOPA.Header.VisiblePosition = 4
        MODOPRINOS.Header.VisiblePosition = 5
        PODOPRINOS.Header.VisiblePosition = 6
        MZDOPRINOS.Header.VisiblePosition = 7
        PZDOPRINOS.Header.VisiblePosition = 8
        PRIMATELJDOPRINOS1.Header.VisiblePosition = 9
        PRIMATELJDOPRINOS2.Header.VisiblePosition = 10
        SIFRAOPISAPLACANJADOPRINOS.Header.VisiblePosition = 11
        OPISPLACANJADOPRINOS.Header.VisiblePosition = 12
        VBDIDOPRINOS.Header.VisiblePosition = 13
        ZRNDOPRINOS.Header.VisiblePosition = 14
        MINDOPRINOS.Header.VisiblePosition = 15
        MAXDOPRINOS.Header.VisiblePosition = 16
        UltraGridBand7.Columns.AddRange(New Object() {IDDOPRINOS, NAZIVDOPRINOS, IDVRSTADOPRINOS, NAZIVVRSTADOPRINOS, STOPA, MODOPRINOS, PODOPRINOS, MZDOPRINOS, PZDOPRINOS, PRIMATELJDOPRINOS1, PRIMATELJDOPRINOS2, SIFRAOPISAPLACANJADOPRINOS, OPISPLACANJADOPRINOS, VBDIDOPRINOS, ZRNDOPRINOS, MINDOPRINOS, MAXDOPRINOS})
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.Name = "Verdana"
        Appearance26.FontData.SizeInPoints = 8.0!
        Appearance26.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Header.Appearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.MidnightBlue
        Appearance27.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.HeaderAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.Lavender
        UltraGridBand7.Override.RowAlternateAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand7.Override.RowAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.CadetBlue
        Appearance30.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.SelectedRowAppearance = Appearance30
        UltraGridLayout2.BandsSerializer.Add(UltraGridBand7)
        UltraGridLayout2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance31.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance31.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGridLayout2.CaptionAppearance = Appearance31
        UltraGridLayout2.Key = "ddd"
        UltraGridLayout2.MaxBandDepth = 1
        UltraGridLayout2.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridLayout2.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        UltraGridLayout2.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid8.Layouts.Add(UltraGridLayout2)
        Me.UltraGrid8.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid8.Name = "UltraGrid8"
        Me.UltraGrid8.Size = New System.Drawing.Size(690, 461)
        Me.UltraGrid8.TabIndex = 2
        Me.UltraGrid8.Text = "Fiksne obustave"
        Me.UltraGrid8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(977, 537)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Name = "frmRekapitulacije"
        Me.Text = "Rekapitulacije"
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unePostotak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uneIznosi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraExplorerBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboNetoElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboBrutoElementi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.utabRadnikZaduzenja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utabRadnikZaduzenja.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGrid6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTotaliUstanove1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
