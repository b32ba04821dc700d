Partial Class DOKUMENTUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private DOKUMENTDataGrid1 As DOKUMENTDataGrid
    Private Sub InitializeComponent()
		Me.DOKUMENTDataGrid1 = New DOKUMENTDataGrid
        CType(Me.DOKUMENTDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim DOKUMENT_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DOKUMENT", -1)
		Dim IDDOKUMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDDOKUMENT")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance3 As Infragistics.Win.Appearance
		Dim NAZIVDOKUMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVDOKUMENT")
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance6 As Infragistics.Win.Appearance
		Dim SKRACENIDOKUMENT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SKRACENIDOKUMENT")
		UltraGridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPDOKUMENTA")
		UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVTIPDOKUMENTA")
		UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PS")
		Me.SuspendLayout()
		Appearance1 = New Infragistics.Win.Appearance
		IDDOKUMENT.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		IDDOKUMENT.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		IDDOKUMENT.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		IDDOKUMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		IDDOKUMENT.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		IDDOKUMENT.Header.Caption = "Šifra dokumenta"
		IDDOKUMENT.Width = 101
		Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
		IDDOKUMENT.MaskInput = "{LOC}-nnnnnn"
		IDDOKUMENT.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		IDDOKUMENT.Format = ""
		IDDOKUMENT.CellAppearance = Appearance1
		Appearance2 = New Infragistics.Win.Appearance
		NAZIVDOKUMENT.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		NAZIVDOKUMENT.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		NAZIVDOKUMENT.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		NAZIVDOKUMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		NAZIVDOKUMENT.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		NAZIVDOKUMENT.Header.Caption = "Naziv dokumenta"
		NAZIVDOKUMENT.Width = 421
		NAZIVDOKUMENT.Format = ""
		NAZIVDOKUMENT.CellAppearance = Appearance2
		Dim Appearance4 As New Infragistics.Win.Appearance
		SKRACENIDOKUMENT.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		SKRACENIDOKUMENT.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		SKRACENIDOKUMENT.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance4.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		SKRACENIDOKUMENT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		SKRACENIDOKUMENT.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		SKRACENIDOKUMENT.Header.Caption = "Skraćeni naziv"
		SKRACENIDOKUMENT.Width = 162
		SKRACENIDOKUMENT.Format = ""
		SKRACENIDOKUMENT.CellAppearance = Appearance4
		Appearance3 = New Infragistics.Win.Appearance
		UltraGridColumn1.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn1.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn1.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn1.Header.Caption = "IDTIPDOKUMENTA"
		UltraGridColumn1.Width = 95
		Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn1.MaskInput = "{LOC}-nnnnn"
		UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn1.Format = ""
		UltraGridColumn1.CellAppearance = Appearance3
		Appearance5 = New Infragistics.Win.Appearance
		UltraGridColumn2.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn2.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn2.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance5.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn2.Header.Caption = "NAZIVTIPDOKUMENTA"
		UltraGridColumn2.Width = 421
		UltraGridColumn2.Format = ""
		UltraGridColumn2.CellAppearance = Appearance5
		Appearance6 = New Infragistics.Win.Appearance
		UltraGridColumn3.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
		UltraGridColumn3.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		UltraGridColumn3.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
		Appearance6.ForeColorDisabled = System.Drawing.Color.MidnightBlue
		UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn3.Header.Caption = "PS"
		UltraGridColumn3.Width = 27
		UltraGridColumn3.Format = ""
		UltraGridColumn3.CellAppearance = Appearance6
		DOKUMENT_Band.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
		DOKUMENT_Band.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
		DOKUMENT_Band.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		DOKUMENT_Band.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
		DOKUMENT_Band.Header.Appearance.FontData.SizeInPoints = 9.0!
		DOKUMENT_Band.Header.Appearance.FontData.Name = "Tahoma"
		DOKUMENT_Band.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
		DOKUMENT_Band.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
		DOKUMENT_Band.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
		DOKUMENT_Band.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
		DOKUMENT_Band.Columns.Add(IDDOKUMENT)
		DOKUMENT_Band.Columns.Add(NAZIVDOKUMENT)
		DOKUMENT_Band.Columns.Add(SKRACENIDOKUMENT)
		DOKUMENT_Band.Columns.Add(UltraGridColumn1)
		DOKUMENT_Band.Columns.Add(UltraGridColumn2)
		DOKUMENT_Band.Columns.Add(UltraGridColumn3)
		'
		'DOKUMENTDataGrid1
		'
		Me.DOKUMENTDataGrid1.Visible = True
		Me.DOKUMENTDataGrid1.Location = New System.Drawing.Point(0, 0)
		Me.DOKUMENTDataGrid1.Name = "DOKUMENTDataGrid1"
		Me.DOKUMENTDataGrid1.Tag = "DOKUMENT"
		Me.DOKUMENTDataGrid1.Size = New System.Drawing.Size(512, 324)
        Me.DOKUMENTDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DOKUMENTDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.DOKUMENTDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DOKUMENTDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.DOKUMENTDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DOKUMENTDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DOKUMENTDataGrid1.FillAtStartup = False
        Me.DOKUMENTDataGrid1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DOKUMENTDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DOKUMENTDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Me.DOKUMENTDataGrid1.DisplayLayout.BandsSerializer.Add(DOKUMENT_Band)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DOKUMENTDataGrid1})
		Me.Name = "DOKUMENTUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Load, AddressOf DOKUMENTUserDataGrid_Load
		CType(Me.DOKUMENTDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
    End Sub

#End Region
End Class
