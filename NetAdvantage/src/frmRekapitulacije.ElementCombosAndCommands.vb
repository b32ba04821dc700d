Imports ValleVan.Win.Helper
Imports ToolbarComponent
Imports TabPageDockingComponent
Imports Microsoft.ApplicationBlocks.Data
Imports infragistics.win
Imports infragistics.win.ultrawingrid
Imports VGHelper
Imports System.Windows.Forms

Partial Public Class frmRekapitulacije
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
    Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
    Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
    Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
    Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
    Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
    Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
    Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
    Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
    Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
    Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
    Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
    Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ELEMENT", -1)
    Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDELEMENT")
    Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVELEMENT")
    Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDVRSTAELEMENTA")
    Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVVRSTAELEMENT")
    Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOSNOVAOSIGURANJA")
    Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVOSNOVAOSIGURANJA")
    Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POSTOTAK")
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MOELEMENT")
    Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POELEMENT")
    Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MZELEMENT")
    Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PZELEMENT")
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("dsRekapitulacija", -1)
    Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("opis")
    Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("iznos")
    Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
    Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
    Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
    Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
    Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
    Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRekapitulacije))
    ucboNetoElementi.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Appearance5.BackColor = System.Drawing.SystemColors.Window
    Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.ucboNetoElementi.DisplayLayout.Appearance = Appearance5
    UltraGridColumn13.Header.VisiblePosition = 0
    UltraGridColumn14.Header.VisiblePosition = 1
    UltraGridColumn15.Header.VisiblePosition = 2
    UltraGridColumn15.Hidden = True
    UltraGridColumn16.Header.VisiblePosition = 3
    UltraGridColumn16.Hidden = True
    UltraGridColumn40.Header.VisiblePosition = 4
    UltraGridColumn40.Hidden = True
    UltraGridColumn41.Header.VisiblePosition = 5
    UltraGridColumn41.Hidden = True
    UltraGridColumn17.Header.VisiblePosition = 6
    UltraGridColumn18.Header.VisiblePosition = 7
    UltraGridColumn19.Header.VisiblePosition = 8
    UltraGridColumn20.Header.VisiblePosition = 9
    UltraGridColumn21.Header.VisiblePosition = 10
    UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn40, UltraGridColumn41, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
    Me.ucboNetoElementi.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    Me.ucboNetoElementi.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.ucboNetoElementi.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    Appearance7.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance7.BorderColor = System.Drawing.SystemColors.Window
    Me.ucboNetoElementi.DisplayLayout.GroupByBox.Appearance = Appearance7
    Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
    Me.ucboNetoElementi.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
    Me.ucboNetoElementi.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance8.BackColor2 = System.Drawing.SystemColors.Control
    Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
    Me.ucboNetoElementi.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
    Me.ucboNetoElementi.DisplayLayout.MaxColScrollRegions = 1
    Me.ucboNetoElementi.DisplayLayout.MaxRowScrollRegions = 1
    Appearance9.BackColor = System.Drawing.SystemColors.Window
    Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ucboNetoElementi.DisplayLayout.Override.ActiveCellAppearance = Appearance9
    Appearance2.BackColor = System.Drawing.SystemColors.Highlight
    Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.ucboNetoElementi.DisplayLayout.Override.ActiveRowAppearance = Appearance2
    Me.ucboNetoElementi.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.ucboNetoElementi.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance1.BackColor = System.Drawing.SystemColors.Window
    Me.ucboNetoElementi.DisplayLayout.Override.CardAreaAppearance = Appearance1
    Appearance4.BorderColor = System.Drawing.Color.Silver
    Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.ucboNetoElementi.DisplayLayout.Override.CellAppearance = Appearance4
    Me.ucboNetoElementi.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
    Me.ucboNetoElementi.DisplayLayout.Override.CellPadding = 0
    Appearance17.BackColor = System.Drawing.SystemColors.Control
    Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance17.BorderColor = System.Drawing.SystemColors.Window
    Me.ucboNetoElementi.DisplayLayout.Override.GroupByRowAppearance = Appearance17
    Appearance3.TextHAlignAsString = "Left"
    Me.ucboNetoElementi.DisplayLayout.Override.HeaderAppearance = Appearance3
    Me.ucboNetoElementi.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.ucboNetoElementi.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance10.BackColor = System.Drawing.SystemColors.Window
    Appearance10.BorderColor = System.Drawing.Color.Silver
    Me.ucboNetoElementi.DisplayLayout.Override.RowAppearance = Appearance10
    Me.ucboNetoElementi.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
    Me.ucboNetoElementi.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
    Me.ucboNetoElementi.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.ucboNetoElementi.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.ucboNetoElementi.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.ucboNetoElementi.DisplayMember = "IDELEMENT"
    Me.ucboNetoElementi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
    Me.ucboNetoElementi.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
    Me.ucboNetoElementi.DropDownWidth = 400
    Me.ucboNetoElementi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.ucboNetoElementi.LimitToList = True
    Me.ucboNetoElementi.Location = New System.Drawing.Point(576, 284)
    Me.ucboNetoElementi.MaxDropDownItems = 20
    Me.ucboNetoElementi.Name = "ucboNetoElementi"
    Me.ucboNetoElementi.Size = New System.Drawing.Size(100, 22)
    Me.ucboNetoElementi.TabIndex = 173
    Me.ucboNetoElementi.TabStop = False
    Me.ucboNetoElementi.ValueMember = "IDELEMENT"
    Me.ucboNetoElementi.Visible = False
    Appearance12.TextHAlignAsString = "Center"
    Me.ucboBrutoElementi.ButtonAppearance = Appearance12
    Appearance28.TextHAlignAsString = "Center"
    EditorButton3.Appearance = Appearance28
    EditorButton3.Text = "..."
    Me.ucboBrutoElementi.ButtonsRight.Add(EditorButton3)
    Me.ucboBrutoElementi.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Appearance34.BackColor = System.Drawing.SystemColors.Window
    Appearance34.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.ucboBrutoElementi.DisplayLayout.Appearance = Appearance34
    UltraGridColumn6.Header.VisiblePosition = 0
    UltraGridColumn7.Header.VisiblePosition = 1
    UltraGridColumn8.Header.VisiblePosition = 2
    UltraGridColumn8.Hidden = True
    UltraGridColumn9.Header.VisiblePosition = 3
    UltraGridColumn9.Hidden = True
    UltraGridColumn10.Header.VisiblePosition = 4
    UltraGridColumn10.Hidden = True
    UltraGridColumn11.Header.VisiblePosition = 5
    UltraGridColumn11.Hidden = True
    UltraGridColumn12.Header.VisiblePosition = 6
    UltraGridColumn1.Header.VisiblePosition = 7
    UltraGridColumn2.Header.VisiblePosition = 8
    UltraGridColumn3.Header.VisiblePosition = 9
    UltraGridColumn4.Header.VisiblePosition = 10
    UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
    Me.ucboBrutoElementi.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
    Me.ucboBrutoElementi.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.ucboBrutoElementi.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance14.BorderColor = System.Drawing.SystemColors.Window
    Me.ucboBrutoElementi.DisplayLayout.GroupByBox.Appearance = Appearance14
    Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
    Me.ucboBrutoElementi.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance13
    Me.ucboBrutoElementi.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance15.BackColor2 = System.Drawing.SystemColors.Control
    Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
    Me.ucboBrutoElementi.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
    Me.ucboBrutoElementi.DisplayLayout.MaxColScrollRegions = 1
    Me.ucboBrutoElementi.DisplayLayout.MaxRowScrollRegions = 1
    Appearance18.BackColor = System.Drawing.SystemColors.Window
    Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
    Me.ucboBrutoElementi.DisplayLayout.Override.ActiveCellAppearance = Appearance18
    Appearance16.BackColor = System.Drawing.SystemColors.Highlight
    Appearance16.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.ucboBrutoElementi.DisplayLayout.Override.ActiveRowAppearance = Appearance16
    Me.ucboBrutoElementi.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.ucboBrutoElementi.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance19.BackColor = System.Drawing.SystemColors.Window
    Me.ucboBrutoElementi.DisplayLayout.Override.CardAreaAppearance = Appearance19
    Appearance20.BorderColor = System.Drawing.Color.Silver
    Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.ucboBrutoElementi.DisplayLayout.Override.CellAppearance = Appearance20
    Me.ucboBrutoElementi.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
    Me.ucboBrutoElementi.DisplayLayout.Override.CellPadding = 0
    Appearance23.BackColor = System.Drawing.SystemColors.Control
    Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance23.BorderColor = System.Drawing.SystemColors.Window
    Me.ucboBrutoElementi.DisplayLayout.Override.GroupByRowAppearance = Appearance23
    Appearance25.TextHAlignAsString = "Left"
    Me.ucboBrutoElementi.DisplayLayout.Override.HeaderAppearance = Appearance25
    Me.ucboBrutoElementi.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.ucboBrutoElementi.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance21.BackColor = System.Drawing.SystemColors.Window
    Appearance21.BorderColor = System.Drawing.Color.Silver
    Me.ucboBrutoElementi.DisplayLayout.Override.RowAppearance = Appearance21
    Me.ucboBrutoElementi.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    Appearance22.BackColor = System.Drawing.SystemColors.ControlLight
    Me.ucboBrutoElementi.DisplayLayout.Override.TemplateAddRowAppearance = Appearance22
    Me.ucboBrutoElementi.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.ucboBrutoElementi.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.ucboBrutoElementi.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.ucboBrutoElementi.DisplayMember = "IDELEMENT"
    Me.ucboBrutoElementi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
    Me.ucboBrutoElementi.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
    Me.ucboBrutoElementi.DropDownWidth = 400
    Me.ucboBrutoElementi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.ucboBrutoElementi.LimitToList = True
    Me.ucboBrutoElementi.Location = New System.Drawing.Point(576, 252)
    Me.ucboBrutoElementi.MaxDropDownItems = 20
    Me.ucboBrutoElementi.Name = "ucboBrutoElementi"
    Me.ucboBrutoElementi.Size = New System.Drawing.Size(100, 22)
    Me.ucboBrutoElementi.TabIndex = 175
    Me.ucboBrutoElementi.TabStop = False
    Me.ucboBrutoElementi.ValueMember = "IDELEMENT"
    Me.ucboBrutoElementi.Visible = False
    Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label9.Location = New System.Drawing.Point(703, 28)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(266, 18)
    Me.Label9.TabIndex = 184
    '
    'UltraGrid3
    '
    Me.UltraGrid3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance40.BackColor = System.Drawing.SystemColors.Window
    Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.UltraGrid3.DisplayLayout.Appearance = Appearance40
    UltraGridColumn23.Header.Caption = ""
    UltraGridColumn23.Header.VisiblePosition = 0
    UltraGridColumn23.Width = 218
    Appearance29.TextHAlignAsString = "Right"
    UltraGridColumn22.CellAppearance = Appearance29
    UltraGridColumn22.Header.Caption = "Iznos"
    UltraGridColumn22.Header.VisiblePosition = 1
    UltraGridColumn22.MaskInput = "{LOC} -n,nnn,nnn,nnn.nn"
    UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn23, UltraGridColumn22})
    Me.UltraGrid3.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
    Me.UltraGrid3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.UltraGrid3.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance30.BorderColor = System.Drawing.SystemColors.Window
    Me.UltraGrid3.DisplayLayout.GroupByBox.Appearance = Appearance30
    Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
    Me.UltraGrid3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
    Me.UltraGrid3.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.UltraGrid3.DisplayLayout.GroupByBox.Hidden = True
    Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance32.BackColor2 = System.Drawing.SystemColors.Control
    Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
    Me.UltraGrid3.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
    Me.UltraGrid3.DisplayLayout.MaxColScrollRegions = 1
    Me.UltraGrid3.DisplayLayout.MaxRowScrollRegions = 1
    Appearance24.BackColor = System.Drawing.SystemColors.Window
    Appearance24.ForeColor = System.Drawing.SystemColors.ControlText
    Me.UltraGrid3.DisplayLayout.Override.ActiveCellAppearance = Appearance24
    Appearance26.BackColor = System.Drawing.SystemColors.Highlight
    Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.UltraGrid3.DisplayLayout.Override.ActiveRowAppearance = Appearance26
    Me.UltraGrid3.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    Me.UltraGrid3.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
    Me.UltraGrid3.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
    Me.UltraGrid3.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
    Me.UltraGrid3.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid3.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid3.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid3.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
    Me.UltraGrid3.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
    Me.UltraGrid3.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
    Me.UltraGrid3.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
    Me.UltraGrid3.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
    Me.UltraGrid3.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
    Me.UltraGrid3.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid3.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.UltraGrid3.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance33.BackColor = System.Drawing.SystemColors.Window
    Me.UltraGrid3.DisplayLayout.Override.CardAreaAppearance = Appearance33
    Appearance35.BorderColor = System.Drawing.Color.Silver
    Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.UltraGrid3.DisplayLayout.Override.CellAppearance = Appearance35
    Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    Me.UltraGrid3.DisplayLayout.Override.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
    Me.UltraGrid3.DisplayLayout.Override.CellPadding = 0
    Appearance36.BackColor = System.Drawing.SystemColors.Control
    Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance36.BorderColor = System.Drawing.SystemColors.Window
    Me.UltraGrid3.DisplayLayout.Override.GroupByRowAppearance = Appearance36
    Appearance37.TextHAlignAsString = "Left"
    Me.UltraGrid3.DisplayLayout.Override.HeaderAppearance = Appearance37
    Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
    Me.UltraGrid3.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
    Appearance38.BackColor = System.Drawing.SystemColors.Window
    Appearance38.BorderColor = System.Drawing.Color.Silver
    Me.UltraGrid3.DisplayLayout.Override.RowAppearance = Appearance38
    Me.UltraGrid3.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid3.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.UltraGrid3.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.UltraGrid3.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
    Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
    Me.UltraGrid3.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
    Me.UltraGrid3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.UltraGrid3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.UltraGrid3.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.UltraGrid3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraGrid3.Location = New System.Drawing.Point(647, 66)
    Me.UltraGrid3.Name = "UltraGrid3"
    Me.UltraGrid3.Size = New System.Drawing.Size(322, 441)
    Me.UltraGrid3.TabIndex = 183
    Me.UltraGrid3.TabStop = False
    Me.UltraGrid3.Text = "UltraGrid3"
    '
    'Panel3
    '
    Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
    Me.Panel3.Controls.Add(Me.ubtnDetaljiUnos)
    Me.Panel3.Controls.Add(Me.ubtnDetaljiIzmjena)
    Me.Panel3.Controls.Add(Me.ubtnDetaljiBrisanje)
    Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.Panel3.Location = New System.Drawing.Point(403, 257)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(242, 24)
    Me.Panel3.TabIndex = 182
    '
    'ubtnDetaljiUnos
    '
    Me.ubtnDetaljiUnos.AcceptsFocus = False
    Appearance41.Image = 0
    Appearance41.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.ubtnDetaljiUnos.Appearance = Appearance41
    Me.ubtnDetaljiUnos.BackColorInternal = System.Drawing.Color.LightSteelBlue
    Me.ubtnDetaljiUnos.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
    Me.ubtnDetaljiUnos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.ubtnDetaljiUnos.ImageSize = New System.Drawing.Size(16, 8)
    Me.ubtnDetaljiUnos.Location = New System.Drawing.Point(0, 2)
    Me.ubtnDetaljiUnos.Name = "ubtnDetaljiUnos"
    Me.ubtnDetaljiUnos.ShowFocusRect = False
    Me.ubtnDetaljiUnos.ShowOutline = False
    Me.ubtnDetaljiUnos.Size = New System.Drawing.Size(72, 20)
    Me.ubtnDetaljiUnos.TabIndex = 166
    Me.ubtnDetaljiUnos.TabStop = False
    Me.ubtnDetaljiUnos.Text = "F3 - Unos"
    Me.ubtnDetaljiUnos.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
    Me.ubtnDetaljiUnos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'ubtnDetaljiIzmjena
    '
    Me.ubtnDetaljiIzmjena.AcceptsFocus = False
    Appearance42.Image = 1
    Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.ubtnDetaljiIzmjena.Appearance = Appearance42
    Me.ubtnDetaljiIzmjena.BackColorInternal = System.Drawing.Color.LightSteelBlue
    Me.ubtnDetaljiIzmjena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
    Me.ubtnDetaljiIzmjena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.ubtnDetaljiIzmjena.ImageSize = New System.Drawing.Size(16, 8)
    Me.ubtnDetaljiIzmjena.Location = New System.Drawing.Point(74, 2)
    Me.ubtnDetaljiIzmjena.Name = "ubtnDetaljiIzmjena"
    Me.ubtnDetaljiIzmjena.ShowFocusRect = False
    Me.ubtnDetaljiIzmjena.ShowOutline = False
    Me.ubtnDetaljiIzmjena.Size = New System.Drawing.Size(72, 20)
    Me.ubtnDetaljiIzmjena.TabIndex = 167
    Me.ubtnDetaljiIzmjena.TabStop = False
    Me.ubtnDetaljiIzmjena.Text = "Izmjena"
    Me.ubtnDetaljiIzmjena.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
    Me.ubtnDetaljiIzmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'ubtnDetaljiBrisanje
    '
    Me.ubtnDetaljiBrisanje.AcceptsFocus = False
    Appearance43.Image = 2
    Appearance43.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
    Me.ubtnDetaljiBrisanje.Appearance = Appearance43
    Me.ubtnDetaljiBrisanje.BackColorInternal = System.Drawing.Color.LightSteelBlue
    Me.ubtnDetaljiBrisanje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
    Me.ubtnDetaljiBrisanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
    Me.ubtnDetaljiBrisanje.ImageSize = New System.Drawing.Size(16, 8)
    Me.ubtnDetaljiBrisanje.Location = New System.Drawing.Point(148, 2)
    Me.ubtnDetaljiBrisanje.Name = "ubtnDetaljiBrisanje"
    Me.ubtnDetaljiBrisanje.ShowFocusRect = False
    Me.ubtnDetaljiBrisanje.ShowOutline = False
    Me.ubtnDetaljiBrisanje.Size = New System.Drawing.Size(92, 20)
    Me.ubtnDetaljiBrisanje.TabIndex = 168
    Me.ubtnDetaljiBrisanje.TabStop = False
    Me.ubtnDetaljiBrisanje.Text = "Del - Brisanje"
    Me.ubtnDetaljiBrisanje.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
    Me.ubtnDetaljiBrisanje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'utabRadnikZaduzenja
    '
    Me.utabRadnikZaduzenja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.utabRadnikZaduzenja.BackColorInternal = System.Drawing.Color.LightSteelBlue
    Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabSharedControlsPage2)
    Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl6)
    Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl7)
    Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl8)
    Me.utabRadnikZaduzenja.Controls.Add(Me.UltraTabPageControl9)
    Me.utabRadnikZaduzenja.Location = New System.Drawing.Point(2, 257)
    Me.utabRadnikZaduzenja.Name = "utabRadnikZaduzenja"
    Me.utabRadnikZaduzenja.SharedControlsPage = Me.UltraTabSharedControlsPage2
    Me.utabRadnikZaduzenja.Size = New System.Drawing.Size(643, 250)
    Me.utabRadnikZaduzenja.TabIndex = 171
    UltraTab1.Key = "bruto"
    UltraTab1.TabPage = Me.UltraTabPageControl7
    UltraTab1.Text = "F5 - Bruto elementi"
    UltraTab2.Key = "neto"
    UltraTab2.TabPage = Me.UltraTabPageControl6
    UltraTab2.Text = "F6 - Neto elementi"
    UltraTab3.Key = "obustave"
    UltraTab3.TabPage = Me.UltraTabPageControl8
    UltraTab3.Text = "F7 - Obustave"
    UltraTab4.Key = "olaksice"
    UltraTab4.TabPage = Me.UltraTabPageControl9
    UltraTab4.Text = "F8 - Olakšice"
    Me.utabRadnikZaduzenja.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
    Me.utabRadnikZaduzenja.TabSize = New System.Drawing.Size(0, 23)
    Me.utabRadnikZaduzenja.TabsPerRow = 5
    Me.utabRadnikZaduzenja.TabStop = False
    Me.utabRadnikZaduzenja.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
    '
    'UltraTabSharedControlsPage2
    '
    Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
    Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(639, 221)
    '
    'UltraTabControl1
    '
    Me.UltraTabControl1.BackColorInternal = System.Drawing.SystemColors.Control
    Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
    Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
    Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
    Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UltraTabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
    Me.UltraTabControl1.Name = "UltraTabControl1"
    Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
    Me.UltraTabControl1.Size = New System.Drawing.Size(977, 537)
    Me.UltraTabControl1.TabIndex = 1
    UltraTab5.TabPage = Me.UltraTabPageControl1
    UltraTab5.Text = "Podaci o obračunu"
    UltraTab6.TabPage = Me.UltraTabPageControl2
    UltraTab6.Text = "Radnici u obračunu"
    UltraTab6.Visible = False
    Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
    Me.UltraTabControl1.TabStop = False
    Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
    '
    'UltraTabSharedControlsPage1
    '
    Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
    Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(973, 511)
    '
    'S_OD_REKAP_BRUTO
    '
    Me.S_OD_REKAP_BRUTO.CommandText = "dbo.[S_OD_REKAP_BRUTO]"
    Me.S_OD_REKAP_BRUTO.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_BRUTO.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'daTotaliUstanove
    '
    Me.daTotaliUstanove.SelectCommand = Me.SqlSelectCommand1
    Me.daTotaliUstanove.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "V_OD_OBRACUN_RADNIK_TOTALI", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IDOBRACUN", "IDOBRACUN"), New System.Data.Common.DataColumnMapping("UKUPNOBRUTO", "UKUPNOBRUTO"), New System.Data.Common.DataColumnMapping("UKUPNOOSNOVICAZADOPRINOS", "UKUPNOOSNOVICAZADOPRINOS"), New System.Data.Common.DataColumnMapping("UKUPNODOPRINOSI", "UKUPNODOPRINOSI"), New System.Data.Common.DataColumnMapping("UKUPNOOO", "UKUPNOOO"), New System.Data.Common.DataColumnMapping("UKUPNOOLAKSICE", "UKUPNOOLAKSICE"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZNOPRIZNATEOLAKSICE", "UKUPNOPOREZNOPRIZNATEOLAKSICE"), New System.Data.Common.DataColumnMapping("POREZNAOSNOVICA", "POREZNAOSNOVICA"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZ", "UKUPNOPOREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPRIREZ", "UKUPNOPRIREZ"), New System.Data.Common.DataColumnMapping("UKUPNOPOREZIPRIREZ", "UKUPNOPOREZIPRIREZ"), New System.Data.Common.DataColumnMapping("NETOPLACA", "NETOPLACA"), New System.Data.Common.DataColumnMapping("UKUPNONETONAKNADE", "UKUPNONETONAKNADE"), New System.Data.Common.DataColumnMapping("NETOPRIMANJA", "NETOPRIMANJA"), New System.Data.Common.DataColumnMapping("UKUPNOOBUSTAVE", "UKUPNOOBUSTAVE"), New System.Data.Common.DataColumnMapping("UKUPNOZAISPLATU", "UKUPNOZAISPLATU")})})
    '
    'SqlSelectCommand1
    '
    Me.SqlSelectCommand1.CommandText = resources.GetString("SqlSelectCommand1.CommandText")
    Me.SqlSelectCommand1.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@idobracun", System.Data.SqlDbType.NVarChar, 11, "IDOBRACUN")})
    '
    'sRekapDoprinosa
    '
    Me.sRekapDoprinosa.CommandText = "dbo.[S_OD_REKAP_DOPRINOS]"
    Me.sRekapDoprinosa.CommandType = System.Data.CommandType.StoredProcedure
    Me.sRekapDoprinosa.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_POREZ
    '
    Me.S_OD_REKAP_POREZ.CommandText = "dbo.[S_OD_REKAP_POREZ]"
    Me.S_OD_REKAP_POREZ.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_POREZ.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_POSTOTNE
    '
    Me.S_OD_REKAP_POSTOTNE.CommandText = "dbo.[S_OD_REKAP_POSTOTNE]"
    Me.S_OD_REKAP_POSTOTNE.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_POSTOTNE.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_FIKSNE
    '
    Me.S_OD_REKAP_FIKSNE.CommandText = "dbo.[S_OD_REKAP_FIKSNE]"
    Me.S_OD_REKAP_FIKSNE.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_FIKSNE.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_KREDITNE
    '
    Me.S_OD_REKAP_KREDITNE.CommandText = "dbo.[S_OD_REKAP_KREDITNE]"
    Me.S_OD_REKAP_KREDITNE.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_KREDITNE.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_OLAKSICE
    '
    Me.S_OD_REKAP_OLAKSICE.CommandText = "dbo.[S_OD_REKAP_OLAKSICE]"
    Me.S_OD_REKAP_OLAKSICE.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_OLAKSICE.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_NETO
    '
    Me.S_OD_REKAP_NETO.CommandText = "dbo.[S_OD_REKAP_NETO]"
    Me.S_OD_REKAP_NETO.CommandType = System.Data.CommandType.StoredProcedure
    Me.S_OD_REKAP_NETO.Parameters.AddRange(New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@IDOBRACUN", System.Data.SqlDbType.VarChar, 11)})
    '
    'S_OD_REKAP_ISPLATA
    '
    Me.S_OD_REKAP_ISPLATA.CommandText = "dbo.[S_OD_REKAP_ISPLATA]"
  End Sub

#End Region

End Class
