Partial Class frmObrazacIP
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cn As System.Data.SqlClient.SqlConnection
    Friend WithEvents daGodineIsplate As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsGodineIsplate1 As dsGodineIsplate
    Friend WithEvents S_OD_IP_OBRAZAC_DETALJI As System.Data.SqlClient.SqlCommand
    Friend WithEvents S_OD_IP_OBRAZAC_ZAGLAVLJE As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daObrazacDetalji As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents daObrazacZaglavlje As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlCommand4 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents DsObrazacIP1 As dsObrazacIP
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ucboGodina As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents IpGreske1 As IPGreske
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents adjustTimeoutCheck As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("GODINAISPLATE", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GODINAISPLATE")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("ZAGLAVLJE", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIB")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PREZIME")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IME")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADRESA", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OZNACEN")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISPLATAUGODINI")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ISPLATAZAGODINU")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZAGLAVLJEDETALJI")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", 0)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DETALJI", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJESECISPLATE")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDOPCINESTANOVANJA")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNOBRUTO")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNODOPRINOSI")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNOPOREZNOPRIZNATEOLAKSICE")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOHODAK")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNOOO")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("POREZNAOSNOVICA")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UKUPNOPOREZIPRIREZ")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NETOISPLATA")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IPIDENTIFIKATOR")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JMBG")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OIB")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KRIZNIPOREZ")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRADNIK", 0)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.adjustTimeoutCheck = New System.Windows.Forms.CheckBox
        Me.ucboGodina = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.DsGodineIsplate1 = New dsGodineIsplate
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DsObrazacIP1 = New dsObrazacIP
        Me.cn = New System.Data.SqlClient.SqlConnection
        Me.daGodineIsplate = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
        Me.S_OD_IP_OBRAZAC_DETALJI = New System.Data.SqlClient.SqlCommand
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE = New System.Data.SqlClient.SqlCommand
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
        Me.daObrazacDetalji = New System.Data.SqlClient.SqlDataAdapter
        Me.daObrazacZaglavlje = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlCommand2 = New System.Data.SqlClient.SqlCommand
        Me.SqlCommand4 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.IpGreske1 = New IPGreske
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.ucboGodina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGodineIsplate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsObrazacIP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBar1.SuspendLayout()
        CType(Me.IpGreske1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.adjustTimeoutCheck)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.ucboGodina)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Label1)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(14, 26)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(300, 43)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'adjustTimeoutCheck
        '
        Me.adjustTimeoutCheck.BackColor = System.Drawing.Color.Transparent
        Me.adjustTimeoutCheck.Location = New System.Drawing.Point(168, 8)
        Me.adjustTimeoutCheck.Name = "adjustTimeoutCheck"
        Me.adjustTimeoutCheck.Size = New System.Drawing.Size(128, 32)
        Me.adjustTimeoutCheck.TabIndex = 194
        Me.adjustTimeoutCheck.Text = "Prilagodi vrijeme izvršavanja"
        '
        'ucboGodina
        '
        Me.ucboGodina.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ucboGodina.DataSource = Me.DsGodineIsplate1.GODINAISPLATE
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucboGodina.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.Caption = "Godina isplate"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1})
        Me.ucboGodina.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ucboGodina.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucboGodina.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboGodina.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboGodina.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ucboGodina.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucboGodina.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ucboGodina.DisplayLayout.MaxColScrollRegions = 1
        Me.ucboGodina.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucboGodina.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucboGodina.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ucboGodina.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucboGodina.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ucboGodina.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucboGodina.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ucboGodina.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucboGodina.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ucboGodina.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ucboGodina.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ucboGodina.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucboGodina.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ucboGodina.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ucboGodina.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucboGodina.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ucboGodina.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucboGodina.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucboGodina.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucboGodina.DisplayMember = "GODINAISPLATE"
        Me.ucboGodina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ucboGodina.LimitToList = True
        Me.ucboGodina.Location = New System.Drawing.Point(88, 8)
        Me.ucboGodina.Name = "ucboGodina"
        Me.ucboGodina.Size = New System.Drawing.Size(70, 22)
        Me.ucboGodina.TabIndex = 193
        Me.ucboGodina.ValueMember = "GODINAISPLATE"
        '
        'DsGodineIsplate1
        '
        Me.DsGodineIsplate1.DataSetName = "dsGodineIsplate"
        Me.DsGodineIsplate1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 20)
        Me.Label1.TabIndex = 192
        Me.Label1.Text = "Godina:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "ZAGLAVLJE"
        Me.UltraGrid1.DataSource = Me.DsObrazacIP1
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance13.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance13
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskInput = "#############"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.Header.Caption = "Prezime"
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn5.Header.Caption = "Ime"
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn6.Header.Caption = "Adresa"
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn7.Header.Caption = "Identifikator"
        UltraGridColumn7.Header.VisiblePosition = 3
        UltraGridColumn7.MaskInput = "#"
        UltraGridColumn8.Header.Caption = "Označen"
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn9.Header.Caption = "Isplata u godini"
        UltraGridColumn9.Header.VisiblePosition = 7
        UltraGridColumn10.Header.Caption = "Isplata za godinu"
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn12.Header.Caption = "ID Radnika"
        UltraGridColumn12.Header.VisiblePosition = 9
        UltraGridColumn12.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Verdana"
        Appearance14.FontData.SizeInPoints = 8.0!
        Appearance14.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Header.Appearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.MidnightBlue
        Appearance15.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.HeaderAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.Lavender
        UltraGridBand2.Override.RowAlternateAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand2.Override.RowAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.CadetBlue
        Appearance18.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand2.Override.SelectedRowAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance19.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance19.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(4, 6)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(668, 222)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.Text = "Radnici - Obrasci IP"
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DsObrazacIP1
        '
        Me.DsObrazacIP1.DataSetName = "dsObrazacIP"
        Me.DsObrazacIP1.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'cn
        '
        Me.cn.ConnectionString = "workstation id=devpc.example;packet size=4096;integrated security=SSPI;data source=""" & _
            "(local)"";persist security info=False;initial catalog=VGOD"
        '
        'daGodineIsplate
        '
        Me.daGodineIsplate.SelectCommand = Me.SqlSelectCommand3
        Me.daGodineIsplate.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "GODINAISPLATE", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("GODINAISPLATE", "GODINAISPLATE")})})
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "SELECT DISTINCT GODINAISPLATE FROM OBRACUN ORDER BY GODINAISPLATE DESC"
        Me.SqlSelectCommand3.Connection = Me.cn
        '
        'S_OD_IP_OBRAZAC_DETALJI
        '
        Me.S_OD_IP_OBRAZAC_DETALJI.CommandText = "dbo.[S_OD_IP_OBRAZAC_DETALJI]"
        Me.S_OD_IP_OBRAZAC_DETALJI.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_IP_OBRAZAC_DETALJI.Connection = Me.cn
        Me.S_OD_IP_OBRAZAC_DETALJI.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.S_OD_IP_OBRAZAC_DETALJI.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINA", System.Data.SqlDbType.Int, 4))
        Me.S_OD_IP_OBRAZAC_DETALJI.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int, 4))
        '
        'S_OD_IP_OBRAZAC_ZAGLAVLJE
        '
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE.CommandText = "dbo.[S_OD_IP_OBRAZAC_ZAGLAVLJE]"
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE.CommandType = System.Data.CommandType.StoredProcedure
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE.Connection = Me.cn
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@GODINA", System.Data.SqlDbType.Int, 4))
        Me.S_OD_IP_OBRAZAC_ZAGLAVLJE.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDRADNIK", System.Data.SqlDbType.Int, 4))
        '
        'daObrazacDetalji
        '
        Me.daObrazacDetalji.DeleteCommand = Me.SqlDeleteCommand1
        Me.daObrazacDetalji.InsertCommand = Me.SqlInsertCommand1
        Me.daObrazacDetalji.SelectCommand = Me.S_OD_IP_OBRAZAC_DETALJI
        Me.daObrazacDetalji.UpdateCommand = Me.SqlUpdateCommand1
        '
        'daObrazacZaglavlje
        '
        Me.daObrazacZaglavlje.DeleteCommand = Me.SqlCommand1
        Me.daObrazacZaglavlje.InsertCommand = Me.SqlCommand2
        Me.daObrazacZaglavlje.SelectCommand = Me.S_OD_IP_OBRAZAC_ZAGLAVLJE
        Me.daObrazacZaglavlje.UpdateCommand = Me.SqlCommand4
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=devserver.example;packet size=4096;integrated security=SSPI;data source=devserver.example" & _
            ";persist security info=False;initial catalog=VGOD_LANBETO"
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraExplorerBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Settings.ContainerHeight = 43
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Text = "Godina isplate "
        UltraExplorerBarItem1.Key = "oznaci"
        UltraExplorerBarItem1.Text = "Označi sve"
        UltraExplorerBarItem2.Key = "skini"
        UltraExplorerBarItem2.Text = "Skini oznake"
        UltraExplorerBarItem3.Key = "IMPORTDOS"
        UltraExplorerBarItem3.Text = "Import IP obrazaca iz XML datoteke (DOS plaće)"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3})
        UltraExplorerBarGroup2.Text = "IP obrasci"
        UltraExplorerBarItem4.Key = "ispisi"
        UltraExplorerBarItem4.Text = "Ispiši"
        UltraExplorerBarItem5.Key = "ARHIVA"
        UltraExplorerBarItem5.Text = "Spremi u arhivu"
        UltraExplorerBarItem6.Key = "OTVORIARHIVU"
        UltraExplorerBarItem6.Text = "Otvori arhivu"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6})
        UltraExplorerBarGroup3.Text = "Zadaci na označenim IP obrascima"
        UltraExplorerBarItem7.Key = "disketa"
        UltraExplorerBarItem7.Text = "Izradi XML datoteku"
        UltraExplorerBarItem8.Key = "provjeri"
        UltraExplorerBarItem8.Text = "Provjeri XML datoteku"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7, UltraExplorerBarItem8})
        UltraExplorerBarGroup4.Text = "Izrada XML datoteke"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Bottom = 2
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Left = 5
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Right = 5
        Me.UltraExplorerBar1.GroupSettings.ItemAreaInnerMargins.Top = 2
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Bottom = 2
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Left = 2
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Right = 2
        Me.UltraExplorerBar1.GroupSettings.ItemAreaOuterMargins.Top = 2
        Me.UltraExplorerBar1.GroupSpacing = 5
        Me.UltraExplorerBar1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Button
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(686, 0)
        Me.UltraExplorerBar1.Margins.Bottom = 5
        Me.UltraExplorerBar1.Margins.Left = 5
        Me.UltraExplorerBar1.Margins.Right = 5
        Me.UltraExplorerBar1.Margins.Top = 5
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(328, 512)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
        Me.UltraExplorerBar1.TabIndex = 199
        '
        'IpGreske1
        '
        Me.IpGreske1.DataSetName = "IPGreske"
        Me.IpGreske1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "ZAGLAVLJE.ZAGLAVLJEDETALJI"
        Me.UltraGrid2.DataSource = Me.DsObrazacIP1
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance20.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance20
        UltraGridColumn13.Header.Caption = "Mjesec"
        UltraGridColumn13.Header.VisiblePosition = 0
        UltraGridColumn13.MaskInput = "##"
        UltraGridColumn13.Width = 50
        UltraGridColumn14.Header.Caption = "Šifra općine"
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridColumn14.MaskInput = "###"
        UltraGridColumn14.Width = 73
        UltraGridColumn15.Format = ""
        UltraGridColumn15.Header.Caption = "Bruto primici"
        UltraGridColumn15.Header.VisiblePosition = 2
        UltraGridColumn15.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn16.Format = ""
        UltraGridColumn16.Header.Caption = "Doprinosi"
        UltraGridColumn16.Header.VisiblePosition = 3
        UltraGridColumn16.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn17.Format = ""
        UltraGridColumn17.Header.Caption = "Porezno priznata olakšica"
        UltraGridColumn17.Header.VisiblePosition = 4
        UltraGridColumn17.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn17.Width = 151
        UltraGridColumn18.Format = ""
        UltraGridColumn18.Header.Caption = "Dohodak"
        UltraGridColumn18.Header.VisiblePosition = 5
        UltraGridColumn18.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn19.Format = ""
        UltraGridColumn19.Header.Caption = "Osnovni odbitak"
        UltraGridColumn19.Header.VisiblePosition = 6
        UltraGridColumn19.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn19.Width = 98
        UltraGridColumn20.Format = ""
        UltraGridColumn20.Header.Caption = "Porezna osnovica"
        UltraGridColumn20.Header.VisiblePosition = 7
        UltraGridColumn20.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn20.Width = 106
        UltraGridColumn21.Format = ""
        UltraGridColumn21.Header.Caption = "Porez i prirez"
        UltraGridColumn21.Header.VisiblePosition = 8
        UltraGridColumn21.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn21.Width = 83
        UltraGridColumn22.Format = ""
        UltraGridColumn22.Header.Caption = "Neto isplata"
        UltraGridColumn22.Header.VisiblePosition = 10
        UltraGridColumn22.MaskInput = "{LOC}nnn,nnn.nn"
        UltraGridColumn22.Width = 74
        UltraGridColumn23.Format = ""
        UltraGridColumn23.Header.Caption = "IP identifikator"
        UltraGridColumn23.Header.VisiblePosition = 11
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Format = ""
        UltraGridColumn24.Header.VisiblePosition = 12
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 13
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.Caption = "Krizni Porez"
        UltraGridColumn26.Header.VisiblePosition = 9
        UltraGridColumn27.Header.Caption = "ID Radnika"
        UltraGridColumn27.Header.VisiblePosition = 14
        UltraGridColumn27.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27})
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Verdana"
        Appearance21.FontData.SizeInPoints = 8.0!
        Appearance21.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Header.Appearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.MidnightBlue
        Appearance22.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.HeaderAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.Lavender
        UltraGridBand3.Override.RowAlternateAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        UltraGridBand3.Override.RowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.CadetBlue
        Appearance25.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraGridBand3.Override.SelectedRowAppearance = Appearance25
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance26.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance26.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance26
        Me.UltraGrid2.DisplayLayout.MaxBandDepth = 1
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid2.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(4, 236)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(676, 272)
        Me.UltraGrid2.TabIndex = 195
        Me.UltraGrid2.Text = "Obrazac IP - obračuni po mjesecima isplate (Dvoklikom na red moguća je ručna korekcija Šifre općine)"
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmObrazacIP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1014, 512)
        Me.Controls.Add(Me.UltraExplorerBar1)
        Me.Controls.Add(Me.UltraGrid2)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "frmObrazacIP"
        Me.Text = "  Obrazac IP"
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.ucboGodina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGodineIsplate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsObrazacIP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBar1.ResumeLayout(False)
        CType(Me.IpGreske1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
