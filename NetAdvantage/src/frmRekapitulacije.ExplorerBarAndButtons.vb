Imports System.Data.SqlClient
Imports ValleVan.Win.David
Imports ODBusinessFramework
Imports KBusinessOjectsLibrary

Partial Public Class frmRekapitulacije
    Inherits System.Windows.Forms.Form

#Region "  Windows form designer generated code  "

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OBRACUN6", -1)
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOBRACUN")
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOLAKSICE")
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOLAKSICE")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDGRUPEOLAKSICA")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVGRUPEOLAKSICA")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAXIMALNIIZNOSGRUPE")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IZNOSOLAKSICE")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOOLAKSICA")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POOLAKSICA")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZOLAKSICA")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZOLAKSICA")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VBDIOLAKSICA")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RZRNOLAKSICA")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA1")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA2")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PRIMATELJOLAKSICA3")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SIFRAOPISAPLACANJAOLAKSICA")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OPISPLACANJAOLAKSICA")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBRACUNATAOLAKSICA")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPOLAKSICE")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPOLAKSICE")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'ugrdObustave
        '
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugrdObustave.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Highlight
        Appearance34.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugrdObustave.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.ugrdObustave.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrdObustave.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugrdObustave.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.ugrdObustave.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugrdObustave.DisplayLayout.Override.CellAppearance = Appearance16
        Me.ugrdObustave.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugrdObustave.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrdObustave.DisplayLayout.Override.DataErrorCellAppearance = Appearance13
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrdObustave.DisplayLayout.Override.DataErrorRowAppearance = Appearance37
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrdObustave.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdObustave.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Left"
        Me.ugrdObustave.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.ugrdObustave.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugrdObustave.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.ugrdObustave.DisplayLayout.Override.RowAppearance = Appearance20
        Me.ugrdObustave.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrdObustave.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.XPThemed
        Me.ugrdObustave.DisplayLayout.Override.SupportDataErrorInfo = Infragistics.Win.UltraWinGrid.SupportDataErrorInfo.RowsAndCells
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugrdObustave.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.ugrdObustave.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugrdObustave.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugrdObustave.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdObustave.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugrdObustave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugrdObustave.Location = New System.Drawing.Point(0, 0)
        Me.ugrdObustave.Name = "ugrdObustave"
        Me.ugrdObustave.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdObustave.Size = New System.Drawing.Size(639, 221)
        Me.ugrdObustave.TabIndex = 2
        Me.ugrdObustave.TabStop = False
        Me.ugrdObustave.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.ugrdOlaksice)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(639, 221)
        '
        'ugrdOlaksice
        '
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugrdOlaksice.DisplayLayout.Appearance = Appearance38
        UltraGridColumn56.Header.VisiblePosition = 0
        UltraGridColumn56.Hidden = True
        UltraGridColumn57.Header.VisiblePosition = 1
        UltraGridColumn57.Hidden = True
        UltraGridColumn58.Header.VisiblePosition = 2
        UltraGridColumn58.Width = 71
        UltraGridColumn59.Header.VisiblePosition = 3
        UltraGridColumn59.Width = 245
        UltraGridColumn60.Header.VisiblePosition = 4
        UltraGridColumn61.Header.VisiblePosition = 5
        UltraGridColumn62.Header.VisiblePosition = 6
        UltraGridColumn63.Header.VisiblePosition = 7
        UltraGridColumn63.Hidden = True
        UltraGridColumn64.Header.VisiblePosition = 8
        UltraGridColumn64.Hidden = True
        UltraGridColumn65.Header.VisiblePosition = 9
        UltraGridColumn65.Hidden = True
        UltraGridColumn66.Header.VisiblePosition = 10
        UltraGridColumn66.Hidden = True
        UltraGridColumn67.Header.VisiblePosition = 11
        UltraGridColumn67.Hidden = True
        UltraGridColumn68.Header.VisiblePosition = 12
        UltraGridColumn68.Hidden = True
        UltraGridColumn69.Header.VisiblePosition = 13
        UltraGridColumn69.Hidden = True
        UltraGridColumn70.Header.VisiblePosition = 14
        UltraGridColumn70.Hidden = True
        UltraGridColumn71.Header.VisiblePosition = 15
        UltraGridColumn71.Hidden = True
        UltraGridColumn72.Header.VisiblePosition = 16
        UltraGridColumn72.Hidden = True
        UltraGridColumn73.Header.VisiblePosition = 17
        UltraGridColumn73.Hidden = True
        UltraGridColumn74.Header.VisiblePosition = 18
        UltraGridColumn74.Hidden = True
        UltraGridColumn75.Header.Caption = "Iznos olakšice"
        UltraGridColumn75.Header.VisiblePosition = 19
        UltraGridColumn75.Width = 128
        UltraGridColumn76.Header.Caption = "Tip olakšice"
        UltraGridColumn76.Header.VisiblePosition = 20
        UltraGridColumn77.Header.Caption = "Naziv tipa olakšice"
        UltraGridColumn77.Header.VisiblePosition = 21
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77})
        Me.ugrdOlaksice.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.ugrdOlaksice.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugrdOlaksice.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.Hidden = True
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugrdOlaksice.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.ugrdOlaksice.DisplayLayout.MaxColScrollRegions = 1
        Me.ugrdOlaksice.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugrdOlaksice.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugrdOlaksice.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.ugrdOlaksice.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugrdOlaksice.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugrdOlaksice.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.ugrdOlaksice.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugrdOlaksice.DisplayLayout.Override.CellAppearance = Appearance25
        Me.ugrdOlaksice.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugrdOlaksice.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrdOlaksice.DisplayLayout.Override.DataErrorCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrdOlaksice.DisplayLayout.Override.DataErrorRowAppearance = Appearance44
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ugrdOlaksice.DisplayLayout.Override.DataErrorRowSelectorAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.ugrdOlaksice.DisplayLayout.Override.GroupByRowAppearance = Appearance27
        Appearance45.TextHAlignAsString = "Left"
        Me.ugrdOlaksice.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.ugrdOlaksice.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugrdOlaksice.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.ugrdOlaksice.DisplayLayout.Override.RowAppearance = Appearance1
        Me.ugrdOlaksice.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugrdOlaksice.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.XPThemed
        Me.ugrdOlaksice.DisplayLayout.Override.SupportDataErrorInfo = Infragistics.Win.UltraWinGrid.SupportDataErrorInfo.RowsAndCells
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugrdOlaksice.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2
        Me.ugrdOlaksice.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugrdOlaksice.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugrdOlaksice.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugrdOlaksice.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugrdOlaksice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugrdOlaksice.Location = New System.Drawing.Point(0, 0)
        Me.ugrdOlaksice.Name = "ugrdOlaksice"
        Me.ugrdOlaksice.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
        Me.ugrdOlaksice.Size = New System.Drawing.Size(639, 221)
        Me.ugrdOlaksice.TabIndex = 1
        Me.ugrdOlaksice.TabStop = False
        Me.ugrdOlaksice.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraExplorerBar2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(973, 511)
        '
        'UltraExplorerBar2
        '
        Me.UltraExplorerBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraExplorerBar2.ColumnCount = 2
        Me.UltraExplorerBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarItem12.Key = "otvoriobracun"
        UltraExplorerBarItem12.Text = "Otvori obračun"
        UltraExplorerBarItem13.Key = "ispis"
        UltraExplorerBarItem13.Text = "Ispis rekapitulacije"
        UltraExplorerBarItem13.ToolTipText = "Ispis rekapitulacije"
        UltraExplorerBarItem14.Key = "izlaz"
        UltraExplorerBarItem14.Text = "Izlaz"
        UltraExplorerBarItem14.ToolTipText = "Izlaz"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem12, UltraExplorerBarItem13, UltraExplorerBarItem14})
        UltraExplorerBarGroup2.Key = "radnici"
        UltraExplorerBarGroup2.Text = "Rekapitulacije"
        Me.UltraExplorerBar2.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup2})
        Me.UltraExplorerBar2.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UltraExplorerBar2.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance46
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Bottom = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Left = 5
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Right = 5
        Me.UltraExplorerBar2.GroupSettings.ItemAreaInnerMargins.Top = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Left = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Right = 2
        Me.UltraExplorerBar2.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.UltraExplorerBar2.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.GroupSpacing = 0
        Me.UltraExplorerBar2.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.UltraExplorerBar2.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.UltraExplorerBar2.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar2.ItemSettings.Height = 18
        Me.UltraExplorerBar2.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.UltraExplorerBar2.Location = New System.Drawing.Point(754, 3)
        Me.UltraExplorerBar2.Margins.Bottom = 2
        Me.UltraExplorerBar2.Margins.Left = 0
        Me.UltraExplorerBar2.Margins.Right = 0
        Me.UltraExplorerBar2.Margins.Top = 2
        Me.UltraExplorerBar2.Name = "UltraExplorerBar2"
        Me.UltraExplorerBar2.NavigationAllowGroupReorder = False
        Me.UltraExplorerBar2.Size = New System.Drawing.Size(216, 503)
        Me.UltraExplorerBar2.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Toolbox
        Me.UltraExplorerBar2.TabIndex = 3
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl14)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl15)
        Me.UltraTabControl2.Location = New System.Drawing.Point(1, 3)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl2.Size = New System.Drawing.Size(747, 505)
        Me.UltraTabControl2.TabIndex = 0
        UltraTab10.TabPage = Me.UltraTabPageControl12
        UltraTab10.Text = "Bruto"
        UltraTab11.TabPage = Me.UltraTabPageControl4
        UltraTab11.Text = "Doprinosi"
        UltraTab12.TabPage = Me.UltraTabPageControl3
        UltraTab12.Text = "Porezi"
        UltraTab17.TabPage = Me.UltraTabPageControl10
        UltraTab17.Text = "Olakšice"
        UltraTab13.TabPage = Me.UltraTabPageControl15
        UltraTab13.Text = "Fiksne obustave"
        UltraTab14.TabPage = Me.UltraTabPageControl5
        UltraTab14.Text = "Postotne obustave"
        UltraTab15.TabPage = Me.UltraTabPageControl14
        UltraTab15.Text = "Kreditne obustave"
        UltraTab16.TabPage = Me.UltraTabPageControl13
        UltraTab16.Text = "Neto"
        UltraTab18.TabPage = Me.UltraTabPageControl11
        UltraTab18.Text = "Isplata"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab11, UltraTab12, UltraTab17, UltraTab13, UltraTab14, UltraTab15, UltraTab16, UltraTab18})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(743, 482)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl2.Controls.Add(Me.Label14)
        Me.UltraTabPageControl2.Controls.Add(Me.Label12)
        Me.UltraTabPageControl2.Controls.Add(Me.Label11)
        Me.UltraTabPageControl2.Controls.Add(Me.ucboNetoElementi)
        Me.UltraTabPageControl2.Controls.Add(Me.ucboBrutoElementi)
        Me.UltraTabPageControl2.Controls.Add(Me.Label9)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid3)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Controls.Add(Me.utabRadnikZaduzenja)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(973, 511)
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.CheckBox3)
        Me.Panel6.Controls.Add(Me.CheckBox2)
        Me.Panel6.Location = New System.Drawing.Point(2, 203)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(643, 24)
        Me.Panel6.TabIndex = 203
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 24)
        Me.Label17.TabIndex = 199
        Me.Label17.Text = "Obračunaj:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3.Location = New System.Drawing.Point(78, 0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(144, 24)
        Me.CheckBox3.TabIndex = 198
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "Shift+F7 - Obustave"
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.Location = New System.Drawing.Point(232, 0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(146, 24)
        Me.CheckBox2.TabIndex = 197
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Shift+F8 - Olakšice"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.Controls.Add(Me.Button9)
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Location = New System.Drawing.Point(2, 229)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(643, 24)
        Me.Panel5.TabIndex = 202
        '
        'Button9
        '
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.Button9.Appearance = Appearance22
        Me.Button9.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.Button9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Button9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button9.ImageSize = New System.Drawing.Size(24, 16)
        Me.Button9.Location = New System.Drawing.Point(284, 0)
        Me.Button9.Name = "Button9"
        Me.Button9.ShowFocusRect = False
        Me.Button9.ShowOutline = False
        Me.Button9.Size = New System.Drawing.Size(162, 24)
        Me.Button9.TabIndex = 200
        Me.Button9.TabStop = False
        Me.Button9.Text = "F4 - Trenutnog djelatnika"
        Me.Button9.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.Button9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Button4
        '
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.Button4.Appearance = Appearance4
        Me.Button4.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.Button4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button4.ImageSize = New System.Drawing.Size(24, 16)
        Me.Button4.Location = New System.Drawing.Point(116, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.ShowFocusRect = False
        Me.Button4.ShowOutline = False
        Me.Button4.Size = New System.Drawing.Size(164, 24)
        Me.Button4.TabIndex = 0
        Me.Button4.TabStop = False
        Me.Button4.Text = "Shift+F4 - Svih djelatnika"
        Me.Button4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.Button4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 24)
        Me.Label16.TabIndex = 199
        Me.Label16.Text = "Ispiši platne liste:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.btnNetoSvima)
        Me.Panel4.Controls.Add(Me.btnBrutoSvima)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Location = New System.Drawing.Point(2, 177)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(643, 24)
        Me.Panel4.TabIndex = 201
        '
        'btnNetoSvima
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnNetoSvima.Appearance = Appearance3
        Me.btnNetoSvima.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnNetoSvima.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnNetoSvima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnNetoSvima.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnNetoSvima.Location = New System.Drawing.Point(356, 0)
        Me.btnNetoSvima.Name = "btnNetoSvima"
        Me.btnNetoSvima.ShowFocusRect = False
        Me.btnNetoSvima.ShowOutline = False
        Me.btnNetoSvima.Size = New System.Drawing.Size(104, 24)
        Me.btnNetoSvima.TabIndex = 200
        Me.btnNetoSvima.TabStop = False
        Me.btnNetoSvima.Text = "Shift+F6 - Neto"
        Me.btnNetoSvima.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNetoSvima.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnBrutoSvima
        '
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnBrutoSvima.Appearance = Appearance5
        Me.btnBrutoSvima.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnBrutoSvima.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnBrutoSvima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBrutoSvima.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnBrutoSvima.Location = New System.Drawing.Point(248, 0)
        Me.btnBrutoSvima.Name = "btnBrutoSvima"
        Me.btnBrutoSvima.ShowFocusRect = False
        Me.btnBrutoSvima.ShowOutline = False
        Me.btnBrutoSvima.Size = New System.Drawing.Size(104, 24)
        Me.btnBrutoSvima.TabIndex = 0
        Me.btnBrutoSvima.TabStop = False
        Me.btnBrutoSvima.Text = "Shift+F5 - Bruto"
        Me.btnBrutoSvima.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnBrutoSvima.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(244, 24)
        Me.Label15.TabIndex = 199
        Me.Label15.Text = "Pridijeli označenim djelatnicima element:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.btnRadniciUObracunu_OznaciSve)
        Me.Panel2.Controls.Add(Me.btnRadniciUObracunu_SkiniOznake)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(969, 24)
        Me.Panel2.TabIndex = 200
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.Button5.Appearance = Appearance8
        Me.Button5.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.Button5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button5.ImageSize = New System.Drawing.Size(24, 16)
        Me.Button5.Location = New System.Drawing.Point(847, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.ShowFocusRect = False
        Me.Button5.ShowOutline = False
        Me.Button5.Size = New System.Drawing.Size(120, 24)
        Me.Button5.TabIndex = 6
        Me.Button5.TabStop = False
        Me.Button5.Text = "Izlaz iz obračuna"
        Me.Button5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.Button5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRadniciUObracunu_OznaciSve
        '
        Appearance6.Image = 0
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRadniciUObracunu_OznaciSve.Appearance = Appearance6
        Me.btnRadniciUObracunu_OznaciSve.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnRadniciUObracunu_OznaciSve.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnRadniciUObracunu_OznaciSve.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnRadniciUObracunu_OznaciSve.ImageSize = New System.Drawing.Size(16, 8)
        Me.btnRadniciUObracunu_OznaciSve.Location = New System.Drawing.Point(0, 0)
        Me.btnRadniciUObracunu_OznaciSve.Name = "btnRadniciUObracunu_OznaciSve"
        Me.btnRadniciUObracunu_OznaciSve.ShowFocusRect = False
        Me.btnRadniciUObracunu_OznaciSve.ShowOutline = False
        Me.btnRadniciUObracunu_OznaciSve.Size = New System.Drawing.Size(150, 24)
        Me.btnRadniciUObracunu_OznaciSve.TabIndex = 4
        Me.btnRadniciUObracunu_OznaciSve.TabStop = False
        Me.btnRadniciUObracunu_OznaciSve.Text = "Shift+O - Označi sve"
        Me.btnRadniciUObracunu_OznaciSve.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRadniciUObracunu_OznaciSve.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRadniciUObracunu_SkiniOznake
        '
        Appearance7.Image = 2
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRadniciUObracunu_SkiniOznake.Appearance = Appearance7
        Me.btnRadniciUObracunu_SkiniOznake.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnRadniciUObracunu_SkiniOznake.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnRadniciUObracunu_SkiniOznake.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnRadniciUObracunu_SkiniOznake.ImageSize = New System.Drawing.Size(16, 8)
        Me.btnRadniciUObracunu_SkiniOznake.Location = New System.Drawing.Point(154, 0)
        Me.btnRadniciUObracunu_SkiniOznake.Name = "btnRadniciUObracunu_SkiniOznake"
        Me.btnRadniciUObracunu_SkiniOznake.ShowFocusRect = False
        Me.btnRadniciUObracunu_SkiniOznake.ShowOutline = False
        Me.btnRadniciUObracunu_SkiniOznake.Size = New System.Drawing.Size(160, 24)
        Me.btnRadniciUObracunu_SkiniOznake.TabIndex = 5
        Me.btnRadniciUObracunu_SkiniOznake.TabStop = False
        Me.btnRadniciUObracunu_SkiniOznake.Text = "Shift+S - Skini oznake"
        Me.btnRadniciUObracunu_SkiniOznake.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRadniciUObracunu_SkiniOznake.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.Button10.Appearance = Appearance9
        Me.Button10.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.Button10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Button10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    End Sub

#End Region

End Class
