Partial Class frmOdrzavanjeBazePodataka
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("POSLOVNEGODINE", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAME")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CRDATE")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FILENAME")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOdrzavanjeBazePodataka))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DataSet11 = New dsOdrzavanjeBazePodataka()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPromjenaAktivneBaze = New Infragistics.Win.Misc.UltraButton()
        Me.btnSigurnosnaKopijaBaze = New Infragistics.Win.Misc.UltraButton()
        Me.btnOtvaranjeNoveBaze = New Infragistics.Win.Misc.UltraButton()
        Me.btnSpasavanjeBazeIzKopije = New Infragistics.Win.Misc.UltraButton()
        Me.btnBrisanjeBazeSaServera = New Infragistics.Win.Misc.UltraButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnResetLog = New Infragistics.Win.Misc.UltraButton()
        Me.btnRefresh = New Infragistics.Win.Misc.UltraButton()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.Locale = New System.Globalization.CultureInfo("hr-HR")
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataMember = "poslovnegodine"
        Me.UltraGrid1.DataSource = Me.DataSet11
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.Header.Caption = "Naziv baze"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 132
        UltraGridColumn2.Header.Caption = "Datum stvaranja"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 113
        UltraGridColumn3.Header.Caption = "Lokacija baze"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 203
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance2.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(4, 32)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(632, 222)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Aktivne baze na serveru"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.btnPromjenaAktivneBaze)
        Me.Panel1.Controls.Add(Me.btnSigurnosnaKopijaBaze)
        Me.Panel1.Controls.Add(Me.btnOtvaranjeNoveBaze)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 24)
        Me.Panel1.TabIndex = 1
        '
        'btnPromjenaAktivneBaze
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPromjenaAktivneBaze.Appearance = Appearance13
        Me.btnPromjenaAktivneBaze.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnPromjenaAktivneBaze.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnPromjenaAktivneBaze.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPromjenaAktivneBaze.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnPromjenaAktivneBaze.Location = New System.Drawing.Point(0, 0)
        Me.btnPromjenaAktivneBaze.Name = "btnPromjenaAktivneBaze"
        Me.btnPromjenaAktivneBaze.ShowFocusRect = False
        Me.btnPromjenaAktivneBaze.ShowOutline = False
        Me.btnPromjenaAktivneBaze.Size = New System.Drawing.Size(170, 24)
        Me.btnPromjenaAktivneBaze.TabIndex = 0
        Me.btnPromjenaAktivneBaze.Text = "Promjena aktivne baze"
        '
        'btnSigurnosnaKopijaBaze
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnSigurnosnaKopijaBaze.Appearance = Appearance14
        Me.btnSigurnosnaKopijaBaze.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnSigurnosnaKopijaBaze.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnSigurnosnaKopijaBaze.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSigurnosnaKopijaBaze.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnSigurnosnaKopijaBaze.Location = New System.Drawing.Point(288, 0)
        Me.btnSigurnosnaKopijaBaze.Name = "btnSigurnosnaKopijaBaze"
        Me.btnSigurnosnaKopijaBaze.ShowFocusRect = False
        Me.btnSigurnosnaKopijaBaze.ShowOutline = False
        Me.btnSigurnosnaKopijaBaze.Size = New System.Drawing.Size(176, 24)
        Me.btnSigurnosnaKopijaBaze.TabIndex = 1
        Me.btnSigurnosnaKopijaBaze.Text = "Sigurnosna kopija baze"
        '
        'btnOtvaranjeNoveBaze
        '
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnOtvaranjeNoveBaze.Appearance = Appearance15
        Me.btnOtvaranjeNoveBaze.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnOtvaranjeNoveBaze.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnOtvaranjeNoveBaze.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnOtvaranjeNoveBaze.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnOtvaranjeNoveBaze.Location = New System.Drawing.Point(470, 0)
        Me.btnOtvaranjeNoveBaze.Name = "btnOtvaranjeNoveBaze"
        Me.btnOtvaranjeNoveBaze.ShowFocusRect = False
        Me.btnOtvaranjeNoveBaze.ShowOutline = False
        Me.btnOtvaranjeNoveBaze.Size = New System.Drawing.Size(162, 24)
        Me.btnOtvaranjeNoveBaze.TabIndex = 0
        Me.btnOtvaranjeNoveBaze.Text = "Otvaranje nove baze"
        '
        'btnSpasavanjeBazeIzKopije
        '
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnSpasavanjeBazeIzKopije.Appearance = Appearance16
        Me.btnSpasavanjeBazeIzKopije.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnSpasavanjeBazeIzKopije.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnSpasavanjeBazeIzKopije.Enabled = False
        Me.btnSpasavanjeBazeIzKopije.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSpasavanjeBazeIzKopije.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnSpasavanjeBazeIzKopije.Location = New System.Drawing.Point(140, 0)
        Me.btnSpasavanjeBazeIzKopije.Name = "btnSpasavanjeBazeIzKopije"
        Me.btnSpasavanjeBazeIzKopije.ShowFocusRect = False
        Me.btnSpasavanjeBazeIzKopije.ShowOutline = False
        Me.btnSpasavanjeBazeIzKopije.Size = New System.Drawing.Size(180, 24)
        Me.btnSpasavanjeBazeIzKopije.TabIndex = 2
        Me.btnSpasavanjeBazeIzKopije.Text = "Spašavanje baze iz kopije"
        Me.btnSpasavanjeBazeIzKopije.Visible = False
        '
        'btnBrisanjeBazeSaServera
        '
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnBrisanjeBazeSaServera.Appearance = Appearance17
        Me.btnBrisanjeBazeSaServera.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnBrisanjeBazeSaServera.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnBrisanjeBazeSaServera.Enabled = False
        Me.btnBrisanjeBazeSaServera.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBrisanjeBazeSaServera.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnBrisanjeBazeSaServera.Location = New System.Drawing.Point(320, 0)
        Me.btnBrisanjeBazeSaServera.Name = "btnBrisanjeBazeSaServera"
        Me.btnBrisanjeBazeSaServera.ShowFocusRect = False
        Me.btnBrisanjeBazeSaServera.ShowOutline = False
        Me.btnBrisanjeBazeSaServera.Size = New System.Drawing.Size(172, 24)
        Me.btnBrisanjeBazeSaServera.TabIndex = 1
        Me.btnBrisanjeBazeSaServera.Text = "Brisanje baze sa servera"
        Me.btnBrisanjeBazeSaServera.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnResetLog)
        Me.Panel2.Controls.Add(Me.btnBrisanjeBazeSaServera)
        Me.Panel2.Controls.Add(Me.btnSpasavanjeBazeIzKopije)
        Me.Panel2.Location = New System.Drawing.Point(4, 261)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(632, 24)
        Me.Panel2.TabIndex = 3
        '
        'btnResetLog
        '
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnResetLog.Appearance = Appearance18
        Me.btnResetLog.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnResetLog.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnResetLog.Enabled = False
        Me.btnResetLog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnResetLog.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnResetLog.Location = New System.Drawing.Point(0, 0)
        Me.btnResetLog.Name = "btnResetLog"
        Me.btnResetLog.ShowFocusRect = False
        Me.btnResetLog.ShowOutline = False
        Me.btnResetLog.Size = New System.Drawing.Size(140, 24)
        Me.btnResetLog.TabIndex = 2
        Me.btnResetLog.Text = "Reset log datoteke"
        Me.btnResetLog.Visible = False
        '
        'btnRefresh
        '
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRefresh.Appearance = Appearance19
        Me.btnRefresh.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.btnRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnRefresh.Enabled = False
        Me.btnRefresh.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnRefresh.ImageSize = New System.Drawing.Size(24, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(494, 0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.ShowFocusRect = False
        Me.btnRefresh.ShowOutline = False
        Me.btnRefresh.Size = New System.Drawing.Size(138, 24)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "Forsiraj update"
        Me.btnRefresh.Visible = False
        '
        'frmOdrzavanjeBazePodataka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(640, 288)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmOdrzavanjeBazePodataka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Održavanje baze podataka"
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataSet11 As dsOdrzavanjeBazePodataka
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSigurnosnaKopijaBaze As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSpasavanjeBazeIzKopije As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrisanjeBazeSaServera As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOtvaranjeNoveBaze As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPromjenaAktivneBaze As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnResetLog As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnRefresh As Infragistics.Win.Misc.UltraButton
End Class
