Partial Class PROIZVODUserDataGrid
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
    Private PROIZVODDataGrid1 As PROIZVODDataGrid
    Private Sub InitializeComponent()
    Me.PROIZVODDataGrid1 = New TalvaVio.Components.PROIZVODDataGrid()
    CType(Me.PROIZVODDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim PROIZVOD_band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PROIZVOD", -1)
    Dim IDPROIZVOD0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPROIZVOD")
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim NAZIVPROIZVOD0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPROIZVOD")
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim IDPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDPOREZ")
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim NAZIVPOREZ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NAZIVPOREZ")
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim IDTIPPROIZVODA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDTIPPROIZVODA")
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim TIPPROIZVODANAZIV As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TIPPROIZVODANAZIV")
    Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim CIJENA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CIJENA")
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim NABAVNA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NABAVNA")
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim STOPA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STOPA")
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.SuspendLayout()
    '
    'Appearance9
    '
    IDPROIZVOD0.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    IDPROIZVOD0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    IDPROIZVOD0.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance9.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    IDPROIZVOD0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    IDPROIZVOD0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    IDPROIZVOD0.Header.Caption = "Šifra proizvoda"
    IDPROIZVOD0.Width = 101
    Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
    IDPROIZVOD0.MaskInput = "{LOC}-nnnnnn"
    IDPROIZVOD0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    IDPROIZVOD0.Format = ""
    IDPROIZVOD0.CellAppearance = Appearance9
    '
    'Appearance23
    '
    NAZIVPROIZVOD0.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    NAZIVPROIZVOD0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    NAZIVPROIZVOD0.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance23.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    NAZIVPROIZVOD0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    NAZIVPROIZVOD0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    NAZIVPROIZVOD0.Header.Caption = "Naziv proizvoda"
    NAZIVPROIZVOD0.Width = 421
    NAZIVPROIZVOD0.Format = ""
    NAZIVPROIZVOD0.CellAppearance = Appearance23
    '
    'Appearance8
    '
    IDPOREZ.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    IDPOREZ.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    IDPOREZ.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance8.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    IDPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    IDPOREZ.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    IDPOREZ.Header.Caption = "Šifra poreza"
    IDPOREZ.Width = 83
    Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
    IDPOREZ.MaskInput = "{LOC}-nnnnnn"
    IDPOREZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    IDPOREZ.Format = ""
    IDPOREZ.CellAppearance = Appearance8
    '
    'Appearance37
    '
    NAZIVPOREZ.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    NAZIVPOREZ.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    NAZIVPOREZ.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance37.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    NAZIVPOREZ.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    NAZIVPOREZ.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    NAZIVPOREZ.Header.Caption = "Naziv poreza"
    NAZIVPOREZ.Width = 421
    NAZIVPOREZ.Format = ""
    NAZIVPOREZ.CellAppearance = Appearance37
    '
    'Appearance7
    '
    IDTIPPROIZVODA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    IDTIPPROIZVODA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    IDTIPPROIZVODA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance7.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    IDTIPPROIZVODA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    IDTIPPROIZVODA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    IDTIPPROIZVODA.Header.Caption = "Šifra tip proizvoda"
    IDTIPPROIZVODA.Width = 126
    Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
    IDTIPPROIZVODA.MaskInput = "{LOC}-nnnnnn"
    IDTIPPROIZVODA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    IDTIPPROIZVODA.Format = ""
    IDTIPPROIZVODA.CellAppearance = Appearance7
    '
    'Appearance36
    '
    TIPPROIZVODANAZIV.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    TIPPROIZVODANAZIV.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    TIPPROIZVODANAZIV.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance36.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    TIPPROIZVODANAZIV.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    TIPPROIZVODANAZIV.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    TIPPROIZVODANAZIV.Header.Caption = "Naziv tip proizvoda"
    TIPPROIZVODANAZIV.Width = 421
    TIPPROIZVODANAZIV.Format = ""
    TIPPROIZVODANAZIV.CellAppearance = Appearance36
    '
    'Appearance1
    '
    CIJENA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    CIJENA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    CIJENA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance1.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    CIJENA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    CIJENA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    CIJENA.Header.Caption = "Cijena-cjenik"
    CIJENA.Width = 92
    Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
    CIJENA.MaskInput = "{LOC}-nnnnnn.nnn"
    CIJENA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    CIJENA.Format = "#,##0.00"
    CIJENA.CellAppearance = Appearance1
    '
    'Appearance2
    '
    NABAVNA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    NABAVNA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    NABAVNA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance2.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    NABAVNA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    NABAVNA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    NABAVNA.Header.Caption = "Nabavna-cjenik"
    NABAVNA.Width = 98
    Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
    NABAVNA.MaskInput = "{LOC}-nnnnnn.nnn"
    NABAVNA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    NABAVNA.Format = "#,##0.00"
    NABAVNA.CellAppearance = Appearance2
    '
    'Appearance3
    '
    STOPA.Header.Appearance.BackColor = System.Drawing.Color.MidnightBlue
    STOPA.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    STOPA.Header.Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Appearance3.ForeColorDisabled = System.Drawing.Color.MidnightBlue
    STOPA.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
    STOPA.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    STOPA.Header.Caption = "Stopa poreza"
    STOPA.Width = 86
    Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
    STOPA.MaskInput = "{LOC}-nnnnnn.nn"
    STOPA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    STOPA.Format = "#,##0.00"
    STOPA.CellAppearance = Appearance3
    '
    'PROIZVOD_band0
    '
    PROIZVOD_band0.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.Lavender
    PROIZVOD_band0.Override.HeaderAppearance.BackColor = System.Drawing.Color.MidnightBlue
    PROIZVOD_band0.Override.HeaderAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
    PROIZVOD_band0.Override.RowAppearance.BorderColor = System.Drawing.Color.DarkGray
    PROIZVOD_band0.Header.Appearance.FontData.SizeInPoints = 9!
    PROIZVOD_band0.Header.Appearance.FontData.Name = "Tahoma"
    PROIZVOD_band0.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    PROIZVOD_band0.Header.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
    PROIZVOD_band0.Override.SelectedRowAppearance.BackColor = System.Drawing.Color.CadetBlue
    PROIZVOD_band0.Override.SelectedRowAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
    PROIZVOD_band0.Columns.Add(IDPROIZVOD0)
    PROIZVOD_band0.Columns.Add(NAZIVPROIZVOD0)
    PROIZVOD_band0.Columns.Add(IDPOREZ)
    PROIZVOD_band0.Columns.Add(NAZIVPOREZ)
    PROIZVOD_band0.Columns.Add(IDTIPPROIZVODA)
    PROIZVOD_band0.Columns.Add(TIPPROIZVODANAZIV)
    PROIZVOD_band0.Columns.Add(CIJENA)
    PROIZVOD_band0.Columns.Add(NABAVNA)
    PROIZVOD_band0.Columns.Add(STOPA)
    '
    'PROIZVODDataGrid1
    '
    Me.PROIZVODDataGrid1.Visible = True
    Me.PROIZVODDataGrid1.Location = New System.Drawing.Point(0, 0)
    Me.PROIZVODDataGrid1.Name = "PROIZVODDataGrid1"
    Me.PROIZVODDataGrid1.Tag = "PROIZVOD"
    Me.PROIZVODDataGrid1.Size = New System.Drawing.Size(512, 324)
    Me.PROIZVODDataGrid1.DisplayLayout.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
    Me.PROIZVODDataGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.PROIZVODDataGrid1.DisplayLayout.CaptionAppearance.BackColor = System.Drawing.Color.LightSteelBlue
    Me.PROIZVODDataGrid1.DisplayLayout.CaptionAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
    Me.PROIZVODDataGrid1.DisplayLayout.CaptionAppearance.ForeColor = System.Drawing.Color.MidnightBlue
    Me.PROIZVODDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PROIZVODDataGrid1.FillAtStartup = False
    Me.PROIZVODDataGrid1.Font = New System.Drawing.Font("Tahoma", 9!)
    Me.PROIZVODDataGrid1.DisplayLayout.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
    Me.PROIZVODDataGrid1.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    Me.PROIZVODDataGrid1.DisplayLayout.BandsSerializer.Add(PROIZVOD_band0)
    '
    'PROIZVODUserDataGrid
    '
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PROIZVODDataGrid1})
    Me.Name = "PROIZVODUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.Load, AddressOf Me.PROIZVODUserDataGrid_Load
    CType(Me.PROIZVODDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
