Partial Public Class frmObracunNEW
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmObracunNEW))
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN2", -1)
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn85 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEOD")
        Dim UltraGridColumn86 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ELEMENTRAZDOBLJEDO")
        Dim UltraGridColumn87 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
        Dim UltraGridColumn88 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
        Dim UltraGridColumn89 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATI")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRSATNICA")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRIZNOS")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRPOSTOTAK")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ugrdObustave.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugrdObustave.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugrdObustave.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.ugrdObustave.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdObustave.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdObustave.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdObustave.Location = New System.Drawing.Point(0, 630)
        Me.ugrdObustave.Name = "ugrdObustave"
        Me.ugrdObustave.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdObustave.Size = New System.Drawing.Size(653, 82)
        Me.ugrdObustave.TabIndex = 37
        Me.ugrdObustave.TabStop = False
        Me.ugrdObustave.Text = "      12. Obustave"
        Me.ugrdObustave.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        Me.dvObustave.RowFilter = "IDRADNIK = 1"
        Me.dvObustave.Table = Me.ObracunDataSet1.OBRACUN5
        Me.ugrdNeto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugrdNeto.DataSource = Me.dvNeto
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Left
        Me.ugrdNeto.DisplayLayout.Appearance = Appearance13
        UltraGridColumn82.Header.VisiblePosition = 0
        UltraGridColumn82.Hidden = True
        UltraGridColumn83.Header.VisiblePosition = 1
        UltraGridColumn83.Hidden = True
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn84.CellAppearance = Appearance14
        UltraGridColumn84.Header.Caption = "Šifra el."
        UltraGridColumn84.Header.VisiblePosition = 2
        UltraGridColumn84.Width = 35
        UltraGridColumn85.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn85.Header.Caption = "Od"
        UltraGridColumn85.Header.VisiblePosition = 4
        UltraGridColumn85.Width = 53
        UltraGridColumn86.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn86.Header.Caption = "Do"
        UltraGridColumn86.Header.VisiblePosition = 5
        UltraGridColumn86.Width = 52
        UltraGridColumn87.Header.Caption = "Naziv neto elementa"
        UltraGridColumn87.Header.VisiblePosition = 3
        UltraGridColumn87.Width = 98
        UltraGridColumn88.Header.VisiblePosition = 6
        UltraGridColumn88.Hidden = True
        UltraGridColumn89.Header.VisiblePosition = 7
        UltraGridColumn89.Hidden = True
        UltraGridColumn90.Header.VisiblePosition = 8
        UltraGridColumn90.Hidden = True
        UltraGridColumn91.Header.VisiblePosition = 9
        UltraGridColumn91.Hidden = True
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn92.CellAppearance = Appearance15
        UltraGridColumn92.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn92.Format = "#,##0.00"
        UltraGridColumn92.Header.Caption = "Broj sati"
        UltraGridColumn92.Header.VisiblePosition = 10
        UltraGridColumn92.Width = 53
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn93.CellAppearance = Appearance16
        UltraGridColumn93.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn93.Format = "#,##0.00##########"
        UltraGridColumn93.Header.Caption = "Satnica"
        UltraGridColumn93.Header.VisiblePosition = 11
        UltraGridColumn93.Width = 72
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn94.CellAppearance = Appearance17
        UltraGridColumn94.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn94.Format = "#,##0.00"
        UltraGridColumn94.Header.Caption = "IZNOS"
        UltraGridColumn94.Header.VisiblePosition = 13
        UltraGridColumn94.Width = 100
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn95.CellAppearance = Appearance18
        UltraGridColumn95.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
        UltraGridColumn95.Format = "#,##0.00"
        Appearance19.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn95.Header.Appearance = Appearance19
        UltraGridColumn95.Header.Caption = "%"
        UltraGridColumn95.Header.VisiblePosition = 12
        UltraGridColumn95.Width = 51
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn82, UltraGridColumn83, UltraGridColumn84, UltraGridColumn85, UltraGridColumn86, UltraGridColumn87, UltraGridColumn88, UltraGridColumn89, UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95})
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Verdana"
        Appearance20.FontData.SizeInPoints = 8.0!
        Appearance20.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Header.Appearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.MidnightBlue
        Appearance21.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.HeaderAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.Lavender
        UltraGridBand7.Override.RowAlternateAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand7.Override.RowAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.CadetBlue
        Appearance24.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand7.Override.SelectedRowAppearance = Appearance24
        Me.ugrdNeto.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.ugrdNeto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance25.BackColor = System.Drawing.Color.SteelBlue
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugrdNeto.DisplayLayout.CaptionAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdNeto.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdNeto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.ugrdNeto.DisplayLayout.MaxBandDepth = 1
        Me.ugrdNeto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugrdNeto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.ugrdNeto.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdNeto.Location = New System.Drawing.Point(0, 528)
        Me.ugrdNeto.Name = "ugrdNeto"
        Me.ugrdNeto.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdNeto.Size = New System.Drawing.Size(653, 82)
        Me.ugrdNeto.TabIndex = 36
        Me.ugrdNeto.TabStop = False
        Me.ugrdNeto.Text = "      10. NETO NAKNADE"
        Me.ugrdNeto.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        Me.dvNeto.RowFilter = "IDVRSTAELEMENTA = 1 AND IDRADNIK = 1"
        Me.dvNeto.Table = Me.ObracunDataSet1.OBRACUN2
        Me.ulblNetoPlacaHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.ForeColor = System.Drawing.Color.White
        Appearance28.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ulblNetoPlacaHeader.Appearance = Appearance28
        Me.ulblNetoPlacaHeader.BackColor = System.Drawing.Color.SteelBlue
        Me.ulblNetoPlacaHeader.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.ulblNetoPlacaHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ulblNetoPlacaHeader.Location = New System.Drawing.Point(0, 508)
        Me.ulblNetoPlacaHeader.Name = "ulblNetoPlacaHeader"
        Me.ulblNetoPlacaHeader.Size = New System.Drawing.Size(653, 20)
        Me.ulblNetoPlacaHeader.TabIndex = 34
        Me.ulblNetoPlacaHeader.Text = "        9. NETO PLAĆA     (1 - 2 - 8)"
        Me.ulblPorezIPrirezHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ulblPorezIPrirezHeader.Appearance = Appearance29
        Me.ulblPorezIPrirezHeader.BackColor = System.Drawing.Color.SteelBlue
        Me.ulblPorezIPrirezHeader.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.ulblPorezIPrirezHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ulblPorezIPrirezHeader.Location = New System.Drawing.Point(0, 488)
        Me.ulblPorezIPrirezHeader.Name = "ulblPorezIPrirezHeader"
        Me.ulblPorezIPrirezHeader.Size = New System.Drawing.Size(653, 20)
        Me.ulblPorezIPrirezHeader.TabIndex = 32
        Me.ulblPorezIPrirezHeader.Text = "        8. UKUPNO POREZ I PRIREZ     (6 + 7)"
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.uebPodloga.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uebPodloga.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.uebPodloga.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.uebPodloga.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.uebPodloga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "parametri"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 144
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Text = "Parametri obračuna"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Expanded = False
        UltraExplorerBarGroup2.Key = "lista"
        UltraExplorerBarGroup2.Settings.ContainerHeight = 165
        UltraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup2.Text = "Odabir radnika za obračun"
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup3.Key = "obracun"
        UltraExplorerBarGroup3.Settings.ContainerHeight = 880
        UltraExplorerBarGroup3.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup3.Text = "Obračun plaća - broj: 2006-08-001   za: 08/2006   isplata u: 09/2006   opis: Obrač" & _
            "un redovne plaće"
        Me.uebPodloga.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Me.uebPodloga.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebPodloga.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebPodloga.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebPodloga.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uebPodloga.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance30
        Me.uebPodloga.GroupSettings.ItemAreaInnerMargins.Bottom = 2
        Me.uebPodloga.GroupSettings.ItemAreaInnerMargins.Left = 5
        Me.uebPodloga.GroupSettings.ItemAreaInnerMargins.Right = 5
        Me.uebPodloga.GroupSettings.ItemAreaInnerMargins.Top = 2
        Me.uebPodloga.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.uebPodloga.GroupSettings.ItemAreaOuterMargins.Left = 2
        Me.uebPodloga.GroupSettings.ItemAreaOuterMargins.Right = 2
        Me.uebPodloga.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.uebPodloga.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebPodloga.GroupSpacing = 0
        Me.uebPodloga.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.uebPodloga.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.uebPodloga.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebPodloga.ItemSettings.Height = 18
        Me.uebPodloga.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.uebPodloga.Location = New System.Drawing.Point(2, 2)
        Me.uebPodloga.Margins.Bottom = 2
        Me.uebPodloga.Margins.Left = 0
        Me.uebPodloga.Margins.Right = 0
        Me.uebPodloga.Margins.Top = 2
        Me.uebPodloga.Name = "uebPodloga"
        Me.uebPodloga.NavigationAllowGroupReorder = False
        Me.uebPodloga.Size = New System.Drawing.Size(1008, 956)
        Me.uebPodloga.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
        Me.uebPodloga.TabIndex = 199
        Me.imlAkcije.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlAkcije.ImageStream = CType(resources.GetObject("imlAkcije.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlAkcije.TransparentColor = System.Drawing.Color.Fuchsia
        Me.imlPlusMinus.ImageSize = New System.Drawing.Size(9, 9)
        Me.imlPlusMinus.ImageStream = CType(resources.GetObject("imlPlusMinus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlPlusMinus.TransparentColor = System.Drawing.Color.Transparent
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1012, 960)
        Me.Controls.Add(Me.uebPodloga)
        Me.Name = "frmObracunNEW"
        Me.Text = "  Obračun plaće"
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucboSifra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RsvrsteobracunaDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.osnovnioo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OBRACUNSKAOSNOVICA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DATUMOBRACUNASTAZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sifraobracuna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        Me.pnlRadniciUObracunu.ResumeLayout(False)
        CType(Me.utscRadSRadnicima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utscRadSRadnicima.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.ugrdRadSRadnicima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvRadniciUObracunu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ObracunDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPlatna.ResumeLayout(False)
        CType(Me.ugrdUkupnoZaIsplatu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlObracunZaglavlje.ResumeLayout(False)
        CType(Me.ugrdBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrdDoprinosiIz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvDoprinosiIz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrdOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvOlaksice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrdPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvPorez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrdObustave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvObustave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugrdNeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvNeto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebPodloga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebPodloga.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
